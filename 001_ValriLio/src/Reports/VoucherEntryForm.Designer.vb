Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherEntryForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VoucherEntryForm))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.TitleLabel = New System.Windows.Forms.Label()
    Me.DateLabel = New System.Windows.Forms.Label()
    Me.NoteLabel = New System.Windows.Forms.Label()
    Me.PartyLabel = New System.Windows.Forms.Label()
    Me.AmountLabel = New System.Windows.Forms.Label()
    Me.RemarkLabel = New System.Windows.Forms.Label()
    Me.AgentLabel = New System.Windows.Forms.Label()
    Me.NoAccountLabel = New System.Windows.Forms.Label()
    Me.EntryPanel = New System.Windows.Forms.Panel()
    Me.NewModeLabel = New System.Windows.Forms.Label()
    Me.AgentBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
    Me.PartyBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
    Me.AccountNameBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
    Me.ReasonBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.FifthReasonBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.FourthReasonBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.ThirdReasonBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.SecondReasonBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.ReasonLabel = New System.Windows.Forms.Label()
    Me.FirstReasonBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
    Me.BackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
    Me.AmountBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.NoteBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.DatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
    Me.SecondRemarkBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.RemarkBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
    Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
    Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
    Me.PrintButton = New System.Windows.Forms.Button()
    Me.QueryButton = New System.Windows.Forms.Button()
    Me.SearchBox = New System.Windows.Forms.TextBox()
    Me.GridView = New System.Windows.Forms.DataGridView()
    Me.SearchLabel = New System.Windows.Forms.Label()
    Me.NewButton = New System.Windows.Forms.Button()
    Me.ModifyButton = New System.Windows.Forms.Button()
    Me.RemoveButton = New System.Windows.Forms.Button()
    Me.CloseButton = New System.Windows.Forms.Button()
    Me.DisplayDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.PartyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AccountNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AgentNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ReasonColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Reason1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Reason2Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Reason3Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Reason4Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Reason5Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Remark1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SerialNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.PartyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AgentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AccountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.EntryPanel.SuspendLayout()
    Me.GridPanel.SuspendLayout()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TitleLabel
    '
    Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
    Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.a(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
    Me.TitleLabel.Name = Localization.StringTable.B()
    Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
    Me.TitleLabel.TabIndex = 96
    Me.TitleLabel.Text = Localization.StringTable.GetCachedString2734()
    Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'DateLabel
    '
    Me.DateLabel.AutoSize = True
    Me.DateLabel.Location = New System.Drawing.Point(108, 21)
    Me.DateLabel.Name = Localization.StringTable.CachedString615()
    Me.DateLabel.Size = New System.Drawing.Size(30, 13)
    Me.DateLabel.TabIndex = 4
    Me.DateLabel.Text = Localization.StringTable.dR()
    '
    'NoteLabel
    '
    Me.NoteLabel.AutoSize = True
    Me.NoteLabel.Location = New System.Drawing.Point(108, 46)
    Me.NoteLabel.Name = Localization.StringTable.GetString14487()
    Me.NoteLabel.Size = New System.Drawing.Size(28, 13)
    Me.NoteLabel.TabIndex = 6
    Me.NoteLabel.Text = Localization.StringTable.GetString14488()
    '
    'PartyLabel
    '
    Me.PartyLabel.AutoSize = True
    Me.PartyLabel.Location = New System.Drawing.Point(108, 101)
    Me.PartyLabel.Name = Localization.StringTable.CachedString618()
    Me.PartyLabel.Size = New System.Drawing.Size(31, 13)
    Me.PartyLabel.TabIndex = 8
    Me.PartyLabel.Text = Localization.StringTable.LazyString2009()
    '
    'AmountLabel
    '
    Me.AmountLabel.AutoSize = True
    Me.AmountLabel.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AmountLabel.Location = New System.Drawing.Point(108, 363)
    Me.AmountLabel.Name = Localization.StringTable.CachedString620()
    Me.AmountLabel.Size = New System.Drawing.Size(49, 15)
    Me.AmountLabel.TabIndex = 10
    Me.AmountLabel.Text = Localization.StringTable.bJ()
    '
    'RemarkLabel
    '
    Me.RemarkLabel.AutoSize = True
    Me.RemarkLabel.Location = New System.Drawing.Point(108, 312)
    Me.RemarkLabel.Name = Localization.StringTable.CachedString622()
    Me.RemarkLabel.Size = New System.Drawing.Size(44, 13)
    Me.RemarkLabel.TabIndex = 12
    Me.RemarkLabel.Text = Localization.StringTable.Dw()
    '
    'AgentLabel
    '
    Me.AgentLabel.AutoSize = True
    Me.AgentLabel.Location = New System.Drawing.Point(108, 129)
    Me.AgentLabel.Name = Localization.StringTable.GetString5868()
    Me.AgentLabel.Size = New System.Drawing.Size(35, 13)
    Me.AgentLabel.TabIndex = 30
    Me.AgentLabel.Text = Localization.StringTable.GetString837()
    '
    'NoAccountLabel
    '
    Me.NoAccountLabel.AutoSize = True
    Me.NoAccountLabel.Location = New System.Drawing.Point(108, 73)
    Me.NoAccountLabel.Name = Localization.StringTable.GetString14489()
    Me.NoAccountLabel.Size = New System.Drawing.Size(48, 13)
    Me.NoAccountLabel.TabIndex = 136
    Me.NoAccountLabel.Text = Localization.StringTable.StringAt7157()
    '
    'EntryPanel
    '
    Me.EntryPanel.Controls.Add(Me.NewModeLabel)
    Me.EntryPanel.Controls.Add(Me.AgentBox)
    Me.EntryPanel.Controls.Add(Me.PartyBox)
    Me.EntryPanel.Controls.Add(Me.AccountNameBox)
    Me.EntryPanel.Controls.Add(Me.ReasonBox)
    Me.EntryPanel.Controls.Add(Me.FifthReasonBox)
    Me.EntryPanel.Controls.Add(Me.FourthReasonBox)
    Me.EntryPanel.Controls.Add(Me.ThirdReasonBox)
    Me.EntryPanel.Controls.Add(Me.SecondReasonBox)
    Me.EntryPanel.Controls.Add(Me.ReasonLabel)
    Me.EntryPanel.Controls.Add(Me.FirstReasonBox)
    Me.EntryPanel.Controls.Add(Me.SaveButton)
    Me.EntryPanel.Controls.Add(Me.BackButton)
    Me.EntryPanel.Controls.Add(Me.NoteLabel)
    Me.EntryPanel.Controls.Add(Me.AmountLabel)
    Me.EntryPanel.Controls.Add(Me.AmountBox)
    Me.EntryPanel.Controls.Add(Me.NoteBox)
    Me.EntryPanel.Controls.Add(Me.DatePicker)
    Me.EntryPanel.Controls.Add(Me.DateLabel)
    Me.EntryPanel.Controls.Add(Me.SecondRemarkBox)
    Me.EntryPanel.Controls.Add(Me.RemarkLabel)
    Me.EntryPanel.Controls.Add(Me.RemarkBox)
    Me.EntryPanel.Controls.Add(Me.PartyLabel)
    Me.EntryPanel.Controls.Add(Me.AgentLabel)
    Me.EntryPanel.Controls.Add(Me.NoAccountLabel)
    Me.EntryPanel.Location = New System.Drawing.Point(0, 33)
    Me.EntryPanel.Name = Localization.StringTable.DecodedText3237()
    Me.EntryPanel.Size = New System.Drawing.Size(800, 484)
    Me.EntryPanel.TabIndex = 103
    Me.EntryPanel.Visible = False
    '
    'NewModeLabel
    '
    Me.NewModeLabel.BackColor = System.Drawing.Color.WhiteSmoke
    Me.NewModeLabel.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NewModeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.NewModeLabel.Location = New System.Drawing.Point(551, 13)
    Me.NewModeLabel.Name = Localization.StringTable.CachedString597()
    Me.NewModeLabel.Size = New System.Drawing.Size(130, 23)
    Me.NewModeLabel.TabIndex = 279
    Me.NewModeLabel.Text = Localization.StringTable.CachedText1221()
    Me.NewModeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'AgentBox
    '
    Me.AgentBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.AgentBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.AgentBox.ActiveForeColor = System.Drawing.Color.Black
    Me.AgentBox.AllowHelp = False
    Me.AgentBox.AllowsNegative = False
    Me.AgentBox.AllowsSpaces = True
    Me.AgentBox.AllowType = False
    Me.AgentBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.AgentBox.BackColor = System.Drawing.Color.White
    Me.AgentBox.BlankRowAdd = False
    Me.AgentBox.CharCase = True
    Me.AgentBox.conStr = Nothing
    Me.AgentBox.DbCondition = Localization.StringTable.A()
    Me.AgentBox.DbFieldNames = New String() {Localization.StringTable.an(), Localization.StringTable.aO(), Localization.StringTable.ao(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
    Me.AgentBox.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
    Me.AgentBox.DbGridHeadText = New String() {Localization.StringTable.GetString14490(), Localization.StringTable.CachedString528(), Localization.StringTable.aU(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
    Me.AgentBox.DbHelpSize = New System.Drawing.Size(0, 0)
    Me.AgentBox.DbSourceFile = Localization.StringTable.at()
    Me.AgentBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
    Me.AgentBox.DbTableName = Localization.StringTable.aU()
    Me.AgentBox.DecimalsPlaces = CType(0, Short)
    Me.AgentBox.EnableHelpButton = False
    Me.AgentBox.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AgentBox.ForeColor = System.Drawing.Color.Black
    Me.AgentBox.GrdHlp = Nothing
    Me.AgentBox.GridAllowSorted = True
    Me.AgentBox.HasParentCntrl = True
    Me.AgentBox.HelpFieldName = Localization.StringTable.A()
    Me.AgentBox.HelpImage = Nothing
    Me.AgentBox.HelpKeyField = Localization.StringTable.A()
    Me.AgentBox.InActiveBackColor = System.Drawing.Color.White
    Me.AgentBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.AgentBox.InActiveForeColor = System.Drawing.Color.Black
    Me.AgentBox.Location = New System.Drawing.Point(184, 125)
    Me.AgentBox.MaxValue = 999999999999999.0R
    Me.AgentBox.MinValue = 0R
    Me.AgentBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.AgentBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.AgentBox.Name = Localization.StringTable.GetString14491()
    Me.AgentBox.OpenHelpUp = False
    Me.AgentBox.PinCode = False
    Me.AgentBox.ReadOnly = True
    Me.AgentBox.Size = New System.Drawing.Size(477, 21)
    Me.AgentBox.TabIndex = 5
    Me.AgentBox.TableName = Localization.StringTable.A()
    Me.AgentBox.TxtSearch = Nothing
    '
    'PartyBox
    '
    Me.PartyBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.PartyBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.PartyBox.ActiveForeColor = System.Drawing.Color.Black
    Me.PartyBox.AllowHelp = False
    Me.PartyBox.AllowsNegative = False
    Me.PartyBox.AllowsSpaces = True
    Me.PartyBox.AllowType = False
    Me.PartyBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.PartyBox.BackColor = System.Drawing.Color.White
    Me.PartyBox.BlankRowAdd = False
    Me.PartyBox.CharCase = True
    Me.PartyBox.conStr = Nothing
    Me.PartyBox.DbCondition = Localization.StringTable.A()
    Me.PartyBox.DbFieldNames = New String() {Localization.StringTable.an(), Localization.StringTable.aO(), Localization.StringTable.ao(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
    Me.PartyBox.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
    Me.PartyBox.DbGridHeadText = New String() {Localization.StringTable.GetString14492(), Localization.StringTable.CachedString528(), Localization.StringTable.aU(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
    Me.PartyBox.DbHelpSize = New System.Drawing.Size(0, 0)
    Me.PartyBox.DbSourceFile = Localization.StringTable.at()
    Me.PartyBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
    Me.PartyBox.DbTableName = Localization.StringTable.aU()
    Me.PartyBox.DecimalsPlaces = CType(0, Short)
    Me.PartyBox.EnableHelpButton = False
    Me.PartyBox.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PartyBox.ForeColor = System.Drawing.Color.Black
    Me.PartyBox.GrdHlp = Nothing
    Me.PartyBox.GridAllowSorted = True
    Me.PartyBox.HasParentCntrl = True
    Me.PartyBox.HelpFieldName = Localization.StringTable.A()
    Me.PartyBox.HelpImage = Nothing
    Me.PartyBox.HelpKeyField = Localization.StringTable.A()
    Me.PartyBox.InActiveBackColor = System.Drawing.Color.White
    Me.PartyBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.PartyBox.InActiveForeColor = System.Drawing.Color.Black
    Me.PartyBox.Location = New System.Drawing.Point(184, 97)
    Me.PartyBox.MaxValue = 999999999999999.0R
    Me.PartyBox.MinValue = 0R
    Me.PartyBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.PartyBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.PartyBox.Name = Localization.StringTable.LazyString2037()
    Me.PartyBox.OpenHelpUp = False
    Me.PartyBox.PinCode = False
    Me.PartyBox.ReadOnly = True
    Me.PartyBox.Size = New System.Drawing.Size(477, 21)
    Me.PartyBox.TabIndex = 4
    Me.PartyBox.TableName = Localization.StringTable.A()
    Me.PartyBox.TxtSearch = Nothing
    '
    'AccountNameBox
    '
    Me.AccountNameBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.AccountNameBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.AccountNameBox.ActiveForeColor = System.Drawing.Color.Black
    Me.AccountNameBox.AllowHelp = False
    Me.AccountNameBox.AllowsNegative = False
    Me.AccountNameBox.AllowsSpaces = True
    Me.AccountNameBox.AllowType = False
    Me.AccountNameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.AccountNameBox.BackColor = System.Drawing.Color.White
    Me.AccountNameBox.BlankRowAdd = False
    Me.AccountNameBox.CharCase = True
    Me.AccountNameBox.conStr = Nothing
    Me.AccountNameBox.DbCondition = Localization.StringTable.A()
    Me.AccountNameBox.DbFieldNames = New String() {Localization.StringTable.an(), Localization.StringTable.aO(), Localization.StringTable.ao(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
    Me.AccountNameBox.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
    Me.AccountNameBox.DbGridHeadText = New String() {Localization.StringTable.StringAt7309(), Localization.StringTable.CachedString528(), Localization.StringTable.aU(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
    Me.AccountNameBox.DbHelpSize = New System.Drawing.Size(0, 0)
    Me.AccountNameBox.DbSourceFile = Localization.StringTable.at()
    Me.AccountNameBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
    Me.AccountNameBox.DbTableName = Localization.StringTable.aU()
    Me.AccountNameBox.DecimalsPlaces = CType(0, Short)
    Me.AccountNameBox.EnableHelpButton = False
    Me.AccountNameBox.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AccountNameBox.ForeColor = System.Drawing.Color.Black
    Me.AccountNameBox.GrdHlp = Nothing
    Me.AccountNameBox.GridAllowSorted = True
    Me.AccountNameBox.HasParentCntrl = True
    Me.AccountNameBox.HelpFieldName = Localization.StringTable.A()
    Me.AccountNameBox.HelpImage = Nothing
    Me.AccountNameBox.HelpKeyField = Localization.StringTable.A()
    Me.AccountNameBox.InActiveBackColor = System.Drawing.Color.White
    Me.AccountNameBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.AccountNameBox.InActiveForeColor = System.Drawing.Color.Black
    Me.AccountNameBox.Location = New System.Drawing.Point(184, 69)
    Me.AccountNameBox.MaxValue = 999999999999999.0R
    Me.AccountNameBox.MinValue = 0R
    Me.AccountNameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.AccountNameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.AccountNameBox.Name = Localization.StringTable.GetString14493()
    Me.AccountNameBox.OpenHelpUp = False
    Me.AccountNameBox.PinCode = False
    Me.AccountNameBox.ReadOnly = True
    Me.AccountNameBox.Size = New System.Drawing.Size(477, 21)
    Me.AccountNameBox.TabIndex = 3
    Me.AccountNameBox.TableName = Localization.StringTable.A()
    Me.AccountNameBox.TxtSearch = Nothing
    '
    'ReasonBox
    '
    Me.ReasonBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.ReasonBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.ReasonBox.ActiveForeColor = System.Drawing.Color.Black
    Me.ReasonBox.AllowHelp = False
    Me.ReasonBox.AllowsNegative = False
    Me.ReasonBox.AllowsSpaces = True
    Me.ReasonBox.AllowType = False
    Me.ReasonBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.ReasonBox.CharCase = True
    Me.ReasonBox.conStr = Nothing
    Me.ReasonBox.DecimalsPlaces = CType(0, Short)
    Me.ReasonBox.EnableHelpButton = False
    Me.ReasonBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ReasonBox.ForeColor = System.Drawing.Color.Black
    Me.ReasonBox.HasParentCntrl = True
    Me.ReasonBox.HelpFieldName = Localization.StringTable.A()
    Me.ReasonBox.HelpImage = Nothing
    Me.ReasonBox.HelpKeyField = Localization.StringTable.A()
    Me.ReasonBox.InActiveBackColor = System.Drawing.Color.White
    Me.ReasonBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.ReasonBox.InActiveForeColor = System.Drawing.Color.Black
    Me.ReasonBox.Location = New System.Drawing.Point(184, 152)
    Me.ReasonBox.MaxValue = 999999999999999.0R
    Me.ReasonBox.MinValue = 0R
    Me.ReasonBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.ReasonBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.ReasonBox.Name = Localization.StringTable.GetString14494()
    Me.ReasonBox.OpenHelpUp = False
    Me.ReasonBox.PinCode = False
    Me.ReasonBox.Size = New System.Drawing.Size(477, 21)
    Me.ReasonBox.TabIndex = 6
    Me.ReasonBox.TableName = Localization.StringTable.A()
    '
    'FifthReasonBox
    '
    Me.FifthReasonBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.FifthReasonBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.FifthReasonBox.ActiveForeColor = System.Drawing.Color.Black
    Me.FifthReasonBox.AllowHelp = False
    Me.FifthReasonBox.AllowsNegative = False
    Me.FifthReasonBox.AllowsSpaces = True
    Me.FifthReasonBox.AllowType = False
    Me.FifthReasonBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.FifthReasonBox.CharCase = True
    Me.FifthReasonBox.conStr = Nothing
    Me.FifthReasonBox.DecimalsPlaces = CType(0, Short)
    Me.FifthReasonBox.EnableHelpButton = False
    Me.FifthReasonBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FifthReasonBox.ForeColor = System.Drawing.Color.Black
    Me.FifthReasonBox.HasParentCntrl = True
    Me.FifthReasonBox.HelpFieldName = Localization.StringTable.A()
    Me.FifthReasonBox.HelpImage = Nothing
    Me.FifthReasonBox.HelpKeyField = Localization.StringTable.A()
    Me.FifthReasonBox.InActiveBackColor = System.Drawing.Color.White
    Me.FifthReasonBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.FifthReasonBox.InActiveForeColor = System.Drawing.Color.Black
    Me.FifthReasonBox.Location = New System.Drawing.Point(184, 256)
    Me.FifthReasonBox.MaxValue = 999999999999999.0R
    Me.FifthReasonBox.MinValue = 0R
    Me.FifthReasonBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.FifthReasonBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.FifthReasonBox.Name = Localization.StringTable.GetString14495()
    Me.FifthReasonBox.OpenHelpUp = False
    Me.FifthReasonBox.PinCode = False
    Me.FifthReasonBox.Size = New System.Drawing.Size(477, 21)
    Me.FifthReasonBox.TabIndex = 10
    Me.FifthReasonBox.TableName = Localization.StringTable.A()
    '
    'FourthReasonBox
    '
    Me.FourthReasonBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.FourthReasonBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.FourthReasonBox.ActiveForeColor = System.Drawing.Color.Black
    Me.FourthReasonBox.AllowHelp = False
    Me.FourthReasonBox.AllowsNegative = False
    Me.FourthReasonBox.AllowsSpaces = True
    Me.FourthReasonBox.AllowType = False
    Me.FourthReasonBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.FourthReasonBox.CharCase = True
    Me.FourthReasonBox.conStr = Nothing
    Me.FourthReasonBox.DecimalsPlaces = CType(0, Short)
    Me.FourthReasonBox.EnableHelpButton = False
    Me.FourthReasonBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FourthReasonBox.ForeColor = System.Drawing.Color.Black
    Me.FourthReasonBox.HasParentCntrl = True
    Me.FourthReasonBox.HelpFieldName = Localization.StringTable.A()
    Me.FourthReasonBox.HelpImage = Nothing
    Me.FourthReasonBox.HelpKeyField = Localization.StringTable.A()
    Me.FourthReasonBox.InActiveBackColor = System.Drawing.Color.White
    Me.FourthReasonBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.FourthReasonBox.InActiveForeColor = System.Drawing.Color.Black
    Me.FourthReasonBox.Location = New System.Drawing.Point(184, 230)
    Me.FourthReasonBox.MaxValue = 999999999999999.0R
    Me.FourthReasonBox.MinValue = 0R
    Me.FourthReasonBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.FourthReasonBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.FourthReasonBox.Name = Localization.StringTable.GetString14496()
    Me.FourthReasonBox.OpenHelpUp = False
    Me.FourthReasonBox.PinCode = False
    Me.FourthReasonBox.Size = New System.Drawing.Size(477, 21)
    Me.FourthReasonBox.TabIndex = 9
    Me.FourthReasonBox.TableName = Localization.StringTable.A()
    '
    'ThirdReasonBox
    '
    Me.ThirdReasonBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.ThirdReasonBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.ThirdReasonBox.ActiveForeColor = System.Drawing.Color.Black
    Me.ThirdReasonBox.AllowHelp = False
    Me.ThirdReasonBox.AllowsNegative = False
    Me.ThirdReasonBox.AllowsSpaces = True
    Me.ThirdReasonBox.AllowType = False
    Me.ThirdReasonBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.ThirdReasonBox.CharCase = True
    Me.ThirdReasonBox.conStr = Nothing
    Me.ThirdReasonBox.DecimalsPlaces = CType(0, Short)
    Me.ThirdReasonBox.EnableHelpButton = False
    Me.ThirdReasonBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ThirdReasonBox.ForeColor = System.Drawing.Color.Black
    Me.ThirdReasonBox.HasParentCntrl = True
    Me.ThirdReasonBox.HelpFieldName = Localization.StringTable.A()
    Me.ThirdReasonBox.HelpImage = Nothing
    Me.ThirdReasonBox.HelpKeyField = Localization.StringTable.A()
    Me.ThirdReasonBox.InActiveBackColor = System.Drawing.Color.White
    Me.ThirdReasonBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.ThirdReasonBox.InActiveForeColor = System.Drawing.Color.Black
    Me.ThirdReasonBox.Location = New System.Drawing.Point(184, 204)
    Me.ThirdReasonBox.MaxValue = 999999999999999.0R
    Me.ThirdReasonBox.MinValue = 0R
    Me.ThirdReasonBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.ThirdReasonBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.ThirdReasonBox.Name = Localization.StringTable.GetString14497()
    Me.ThirdReasonBox.OpenHelpUp = False
    Me.ThirdReasonBox.PinCode = False
    Me.ThirdReasonBox.Size = New System.Drawing.Size(477, 21)
    Me.ThirdReasonBox.TabIndex = 8
    Me.ThirdReasonBox.TableName = Localization.StringTable.A()
    '
    'SecondReasonBox
    '
    Me.SecondReasonBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.SecondReasonBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.SecondReasonBox.ActiveForeColor = System.Drawing.Color.Black
    Me.SecondReasonBox.AllowHelp = False
    Me.SecondReasonBox.AllowsNegative = False
    Me.SecondReasonBox.AllowsSpaces = True
    Me.SecondReasonBox.AllowType = False
    Me.SecondReasonBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.SecondReasonBox.CharCase = True
    Me.SecondReasonBox.conStr = Nothing
    Me.SecondReasonBox.DecimalsPlaces = CType(0, Short)
    Me.SecondReasonBox.EnableHelpButton = False
    Me.SecondReasonBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SecondReasonBox.ForeColor = System.Drawing.Color.Black
    Me.SecondReasonBox.HasParentCntrl = True
    Me.SecondReasonBox.HelpFieldName = Localization.StringTable.A()
    Me.SecondReasonBox.HelpImage = Nothing
    Me.SecondReasonBox.HelpKeyField = Localization.StringTable.A()
    Me.SecondReasonBox.InActiveBackColor = System.Drawing.Color.White
    Me.SecondReasonBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.SecondReasonBox.InActiveForeColor = System.Drawing.Color.Black
    Me.SecondReasonBox.Location = New System.Drawing.Point(184, 178)
    Me.SecondReasonBox.MaxValue = 999999999999999.0R
    Me.SecondReasonBox.MinValue = 0R
    Me.SecondReasonBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.SecondReasonBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.SecondReasonBox.Name = Localization.StringTable.GetString14498()
    Me.SecondReasonBox.OpenHelpUp = False
    Me.SecondReasonBox.PinCode = False
    Me.SecondReasonBox.Size = New System.Drawing.Size(477, 21)
    Me.SecondReasonBox.TabIndex = 7
    Me.SecondReasonBox.TableName = Localization.StringTable.A()
    '
    'ReasonLabel
    '
    Me.ReasonLabel.AutoSize = True
    Me.ReasonLabel.Location = New System.Drawing.Point(108, 156)
    Me.ReasonLabel.Name = Localization.StringTable.GetString14499()
    Me.ReasonLabel.Size = New System.Drawing.Size(44, 13)
    Me.ReasonLabel.TabIndex = 137
    Me.ReasonLabel.Text = Localization.StringTable.CachedText6024()
    '
    'FirstReasonBox
    '
    Me.FirstReasonBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.FirstReasonBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.FirstReasonBox.ActiveForeColor = System.Drawing.Color.Black
    Me.FirstReasonBox.AllowHelp = False
    Me.FirstReasonBox.AllowsNegative = False
    Me.FirstReasonBox.AllowsSpaces = True
    Me.FirstReasonBox.AllowType = False
    Me.FirstReasonBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.FirstReasonBox.CharCase = True
    Me.FirstReasonBox.conStr = Nothing
    Me.FirstReasonBox.DecimalsPlaces = CType(0, Short)
    Me.FirstReasonBox.EnableHelpButton = False
    Me.FirstReasonBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FirstReasonBox.ForeColor = System.Drawing.Color.Black
    Me.FirstReasonBox.HasParentCntrl = True
    Me.FirstReasonBox.HelpFieldName = Localization.StringTable.A()
    Me.FirstReasonBox.HelpImage = Nothing
    Me.FirstReasonBox.HelpKeyField = Localization.StringTable.A()
    Me.FirstReasonBox.InActiveBackColor = System.Drawing.Color.White
    Me.FirstReasonBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.FirstReasonBox.InActiveForeColor = System.Drawing.Color.Black
    Me.FirstReasonBox.Location = New System.Drawing.Point(184, 282)
    Me.FirstReasonBox.MaxValue = 999999999999999.0R
    Me.FirstReasonBox.MinValue = 0R
    Me.FirstReasonBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.FirstReasonBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.FirstReasonBox.Name = Localization.StringTable.GetString14500()
    Me.FirstReasonBox.OpenHelpUp = False
    Me.FirstReasonBox.PinCode = False
    Me.FirstReasonBox.Size = New System.Drawing.Size(477, 21)
    Me.FirstReasonBox.TabIndex = 11
    Me.FirstReasonBox.TableName = Localization.StringTable.A()
    '
    'SaveButton
    '
    Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
    Me.SaveButton.FlatAppearance.BorderSize = 2
    Me.SaveButton.Font = New System.Drawing.Font(Localization.StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SaveButton.ForeColor = System.Drawing.Color.Maroon
    Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.SaveButton.ImageKey = Localization.StringTable.k()
    Me.SaveButton.Location = New System.Drawing.Point(615, 397)
    Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
    Me.SaveButton.Name = Localization.StringTable.CachedString631()
    Me.SaveButton.Size = New System.Drawing.Size(46, 39)
    Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MyCross
    Me.SaveButton.TabIndex = 15
    Me.SaveButton.Text = Localization.StringTable.LazyString2055()
    Me.SaveButton.UseVisualStyleBackColor = False
    '
    'BackButton
    '
    Me.BackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.BackButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.BackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
    Me.BackButton.FlatAppearance.BorderSize = 2
    Me.BackButton.Font = New System.Drawing.Font(Localization.StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BackButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.BackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.BackButton.ImageKey = Localization.StringTable.k()
    Me.BackButton.Location = New System.Drawing.Point(111, 398)
    Me.BackButton.Margin = New System.Windows.Forms.Padding(0)
    Me.BackButton.Name = Localization.StringTable.CachedString596()
    Me.BackButton.Size = New System.Drawing.Size(46, 39)
    Me.BackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MyCross
    Me.BackButton.TabIndex = 16
    Me.BackButton.Text = Localization.StringTable.m()
    Me.BackButton.UseVisualStyleBackColor = False
    '
    'AmountBox
    '
    Me.AmountBox.ActiveBackColor = System.Drawing.Color.White
    Me.AmountBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.AmountBox.ActiveForeColor = System.Drawing.Color.Black
    Me.AmountBox.AllowHelp = False
    Me.AmountBox.AllowsNegative = False
    Me.AmountBox.AllowsSpaces = True
    Me.AmountBox.AllowType = False
    Me.AmountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.AmountBox.BackColor = System.Drawing.Color.White
    Me.AmountBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.AmountBox.CharCase = False
    Me.AmountBox.conStr = Nothing
    Me.AmountBox.DecimalsPlaces = CType(2, Short)
    Me.AmountBox.EnableHelpButton = False
    Me.AmountBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AmountBox.ForeColor = System.Drawing.Color.Black
    Me.AmountBox.HasParentCntrl = True
    Me.AmountBox.HelpFieldName = Localization.StringTable.A()
    Me.AmountBox.HelpImage = Nothing
    Me.AmountBox.HelpKeyField = Localization.StringTable.A()
    Me.AmountBox.InActiveBackColor = System.Drawing.Color.White
    Me.AmountBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.AmountBox.InActiveForeColor = System.Drawing.Color.Black
    Me.AmountBox.Location = New System.Drawing.Point(184, 360)
    Me.AmountBox.MaxValue = 999999999999999.0R
    Me.AmountBox.MinValue = 0R
    Me.AmountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqII
    Me.AmountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.AmountBox.Name = Localization.StringTable.CachedString621()
    Me.AmountBox.OpenHelpUp = False
    Me.AmountBox.PinCode = False
    Me.AmountBox.Size = New System.Drawing.Size(100, 21)
    Me.AmountBox.TabIndex = 14
    Me.AmountBox.TableName = Localization.StringTable.A()
    Me.AmountBox.Text = Localization.StringTable.W()
    Me.AmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'NoteBox
    '
    Me.NoteBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.NoteBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.NoteBox.ActiveForeColor = System.Drawing.Color.Black
    Me.NoteBox.AllowHelp = False
    Me.NoteBox.AllowsNegative = False
    Me.NoteBox.AllowsSpaces = True
    Me.NoteBox.AllowType = False
    Me.NoteBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.NoteBox.CharCase = True
    Me.NoteBox.conStr = Nothing
    Me.NoteBox.DecimalsPlaces = CType(0, Short)
    Me.NoteBox.EnableHelpButton = False
    Me.NoteBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NoteBox.ForeColor = System.Drawing.Color.Black
    Me.NoteBox.HasParentCntrl = True
    Me.NoteBox.HelpFieldName = Localization.StringTable.A()
    Me.NoteBox.HelpImage = Nothing
    Me.NoteBox.HelpKeyField = Localization.StringTable.A()
    Me.NoteBox.InActiveBackColor = System.Drawing.Color.White
    Me.NoteBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.NoteBox.InActiveForeColor = System.Drawing.Color.Black
    Me.NoteBox.Location = New System.Drawing.Point(184, 42)
    Me.NoteBox.MaxValue = 999999999999999.0R
    Me.NoteBox.MinValue = 0R
    Me.NoteBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.NoteBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.NoteBox.Name = Localization.StringTable.GetString14501()
    Me.NoteBox.OpenHelpUp = False
    Me.NoteBox.PinCode = False
    Me.NoteBox.Size = New System.Drawing.Size(132, 21)
    Me.NoteBox.TabIndex = 2
    Me.NoteBox.TableName = Localization.StringTable.A()
    '
    'DatePicker
    '
    Me.DatePicker.ActiveBackColor = System.Drawing.Color.Yellow
    Me.DatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.O(), 9.0!)
    Me.DatePicker.ActiveForeColor = System.Drawing.Color.Red
    Me.DatePicker.AllowBlank = True
    Me.DatePicker.CalOnUp = False
    Me.DatePicker.calVisible = True
    Me.DatePicker.ForeColor = System.Drawing.Color.Black
    Me.DatePicker.InActiveBackColor = System.Drawing.Color.White
    Me.DatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.O(), 9.0!)
    Me.DatePicker.InActiveForeColor = System.Drawing.Color.Black
    Me.DatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
    Me.DatePicker.Location = New System.Drawing.Point(184, 17)
    Me.DatePicker.Mask = Localization.StringTable.o()
    Me.DatePicker.MaxDate = New Date(CType(0, Long))
    Me.DatePicker.MinDate = New Date(CType(0, Long))
    Me.DatePicker.Name = Localization.StringTable.GetString5952()
    Me.DatePicker.ShowCalButton = True
    Me.DatePicker.Size = New System.Drawing.Size(69, 20)
    Me.DatePicker.TabIndex = 1
    Me.DatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
    Me.DatePicker.ToolTipText = Localization.StringTable.p()
    Me.DatePicker.ValidatingType = GetType(Date)
    '
    'SecondRemarkBox
    '
    Me.SecondRemarkBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.SecondRemarkBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.SecondRemarkBox.ActiveForeColor = System.Drawing.Color.Black
    Me.SecondRemarkBox.AllowHelp = False
    Me.SecondRemarkBox.AllowsNegative = False
    Me.SecondRemarkBox.AllowsSpaces = True
    Me.SecondRemarkBox.AllowType = False
    Me.SecondRemarkBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.SecondRemarkBox.CharCase = True
    Me.SecondRemarkBox.conStr = Nothing
    Me.SecondRemarkBox.DecimalsPlaces = CType(0, Short)
    Me.SecondRemarkBox.EnableHelpButton = False
    Me.SecondRemarkBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SecondRemarkBox.ForeColor = System.Drawing.Color.Black
    Me.SecondRemarkBox.HasParentCntrl = True
    Me.SecondRemarkBox.HelpFieldName = Localization.StringTable.A()
    Me.SecondRemarkBox.HelpImage = Nothing
    Me.SecondRemarkBox.HelpKeyField = Localization.StringTable.A()
    Me.SecondRemarkBox.InActiveBackColor = System.Drawing.Color.White
    Me.SecondRemarkBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.SecondRemarkBox.InActiveForeColor = System.Drawing.Color.Black
    Me.SecondRemarkBox.Location = New System.Drawing.Point(184, 334)
    Me.SecondRemarkBox.MaxValue = 999999999999999.0R
    Me.SecondRemarkBox.MinValue = 0R
    Me.SecondRemarkBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.SecondRemarkBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.SecondRemarkBox.Name = Localization.StringTable.GetString5950()
    Me.SecondRemarkBox.OpenHelpUp = False
    Me.SecondRemarkBox.PinCode = False
    Me.SecondRemarkBox.Size = New System.Drawing.Size(477, 21)
    Me.SecondRemarkBox.TabIndex = 13
    Me.SecondRemarkBox.TableName = Localization.StringTable.A()
    '
    'RemarkBox
    '
    Me.RemarkBox.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.RemarkBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.RemarkBox.ActiveForeColor = System.Drawing.Color.Black
    Me.RemarkBox.AllowHelp = False
    Me.RemarkBox.AllowsNegative = False
    Me.RemarkBox.AllowsSpaces = True
    Me.RemarkBox.AllowType = False
    Me.RemarkBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
    Me.RemarkBox.CharCase = True
    Me.RemarkBox.conStr = Nothing
    Me.RemarkBox.DecimalsPlaces = CType(0, Short)
    Me.RemarkBox.EnableHelpButton = False
    Me.RemarkBox.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RemarkBox.ForeColor = System.Drawing.Color.Black
    Me.RemarkBox.HasParentCntrl = True
    Me.RemarkBox.HelpFieldName = Localization.StringTable.A()
    Me.RemarkBox.HelpImage = Nothing
    Me.RemarkBox.HelpKeyField = Localization.StringTable.A()
    Me.RemarkBox.InActiveBackColor = System.Drawing.Color.White
    Me.RemarkBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.c(), 9.0!)
    Me.RemarkBox.InActiveForeColor = System.Drawing.Color.Black
    Me.RemarkBox.Location = New System.Drawing.Point(184, 308)
    Me.RemarkBox.MaxValue = 999999999999999.0R
    Me.RemarkBox.MinValue = 0R
    Me.RemarkBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.agqI
    Me.RemarkBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FourDigit
    Me.RemarkBox.Name = Localization.StringTable.CachedString630()
    Me.RemarkBox.OpenHelpUp = False
    Me.RemarkBox.PinCode = False
    Me.RemarkBox.Size = New System.Drawing.Size(477, 21)
    Me.RemarkBox.TabIndex = 12
    Me.RemarkBox.TableName = Localization.StringTable.A()
    '
    'ExitButton
    '
    Me.ExitButton.BackColor = System.Drawing.Color.White
    Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
    Me.ExitButton.FlatAppearance.BorderSize = 0
    Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExitButton.Font = New System.Drawing.Font(Localization.StringTable.a(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ExitButton.ForeColor = System.Drawing.Color.Red
    Me.ExitButton.Location = New System.Drawing.Point(770, 3)
    Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
    Me.ExitButton.Name = Localization.StringTable.bL()
    Me.ExitButton.Size = New System.Drawing.Size(26, 26)
    Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MyCross
    Me.ExitButton.TabIndex = 100
    Me.ExitButton.TabStop = False
    Me.ExitButton.Text = Localization.StringTable.bl()
    Me.ExitButton.UseVisualStyleBackColor = False
    '
    'GridPanel
    '
    Me.GridPanel.BtnPrnt = Me.PrintButton
    Me.GridPanel.BtnQry = Me.QueryButton
    Me.GridPanel.Controls.Add(Me.SearchBox)
    Me.GridPanel.Controls.Add(Me.GridView)
    Me.GridPanel.Controls.Add(Me.SearchLabel)
    Me.GridPanel.Controls.Add(Me.NewButton)
    Me.GridPanel.Controls.Add(Me.ModifyButton)
    Me.GridPanel.Controls.Add(Me.RemoveButton)
    Me.GridPanel.Controls.Add(Me.QueryButton)
    Me.GridPanel.Controls.Add(Me.PrintButton)
    Me.GridPanel.Controls.Add(Me.CloseButton)
    Me.GridPanel.DbFieldNames = Nothing
    Me.GridPanel.DbPassword = Localization.StringTable.A()
    Me.GridPanel.DbSourceFile = Localization.StringTable.bM()
    Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
    Me.GridPanel.DbTableName = Localization.StringTable.CachedText1277()
    Me.GridPanel.DesignChngOn = False
    Me.GridPanel.DGrdLst = Me.GridView
    Me.GridPanel.Location = New System.Drawing.Point(0, 33)
    Me.GridPanel.Name = Localization.StringTable.GetStringSlot2677()
    Me.GridPanel.SetDbFldToQry = False
    Me.GridPanel.Size = New System.Drawing.Size(800, 484)
    Me.GridPanel.TabIndex = 101
    Me.GridPanel.TxtSearch = Me.SearchBox
    '
    'PrintButton
    '
    Me.PrintButton.BackColor = System.Drawing.Color.White
    Me.PrintButton.Image = CType(resources.GetObject(Localization.StringTable.LazyString2061()), System.Drawing.Image)
    Me.PrintButton.Location = New System.Drawing.Point(682, 412)
    Me.PrintButton.Name = Localization.StringTable.CachedString690()
    Me.PrintButton.Size = New System.Drawing.Size(56, 69)
    Me.PrintButton.TabIndex = 7
    Me.PrintButton.Text = Localization.StringTable.CachedString691()
    Me.PrintButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.PrintButton.UseVisualStyleBackColor = False
    '
    'QueryButton
    '
    Me.QueryButton.BackColor = System.Drawing.Color.White
    Me.QueryButton.Image = CType(resources.GetObject(Localization.StringTable.LazyString2062()), System.Drawing.Image)
    Me.QueryButton.Location = New System.Drawing.Point(624, 412)
    Me.QueryButton.Name = Localization.StringTable.CachedString692()
    Me.QueryButton.Size = New System.Drawing.Size(56, 69)
    Me.QueryButton.TabIndex = 6
    Me.QueryButton.Text = Localization.StringTable.CachedString693()
    Me.QueryButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.QueryButton.UseVisualStyleBackColor = False
    '
    'SearchBox
    '
    Me.SearchBox.Location = New System.Drawing.Point(5, 458)
    Me.SearchBox.Name = Localization.StringTable.GetString830()
    Me.SearchBox.Size = New System.Drawing.Size(100, 20)
    Me.SearchBox.TabIndex = 2
    '
    'GridView
    '
    Me.GridView.AllowUserToAddRows = False
    Me.GridView.AllowUserToResizeRows = False
    Me.GridView.BackgroundColor = System.Drawing.Color.WhiteSmoke
    Me.GridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DisplayDateColumn, Me.DateColumn, Me.NoteColumn, Me.PartyNameColumn, Me.AmountColumn, Me.AccountNameColumn, Me.AgentNameColumn, Me.ReasonColumn, Me.Reason1Column, Me.Reason2Column, Me.Reason3Column, Me.Reason4Column, Me.Reason5Column, Me.RemarkColumn, Me.Remark1Column, Me.SerialNoColumn, Me.PartyColumn, Me.AgentColumn, Me.AccountColumn})
    Me.GridView.Location = New System.Drawing.Point(1, 3)
    Me.GridView.MultiSelect = False
    Me.GridView.Name = Localization.StringTable.CachedString698()
    Me.GridView.RowHeadersWidth = 10
    Me.GridView.RowTemplate.Height = 18
    Me.GridView.Size = New System.Drawing.Size(798, 407)
    Me.GridView.TabIndex = 0
    '
    'SearchLabel
    '
    Me.SearchLabel.AutoSize = True
    Me.SearchLabel.Location = New System.Drawing.Point(5, 441)
    Me.SearchLabel.Name = Localization.StringTable.GetString831()
    Me.SearchLabel.Size = New System.Drawing.Size(41, 13)
    Me.SearchLabel.TabIndex = 1
    Me.SearchLabel.Text = Localization.StringTable.GetString832()
    '
    'NewButton
    '
    Me.NewButton.BackColor = System.Drawing.Color.White
    Me.NewButton.Image = CType(resources.GetObject(Localization.StringTable.LazyString2089()), System.Drawing.Image)
    Me.NewButton.Location = New System.Drawing.Point(444, 412)
    Me.NewButton.Name = Localization.StringTable.GetString901()
    Me.NewButton.Size = New System.Drawing.Size(56, 69)
    Me.NewButton.TabIndex = 3
    Me.NewButton.Text = Localization.StringTable.GetString902()
    Me.NewButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.NewButton.UseVisualStyleBackColor = False
    '
    'ModifyButton
    '
    Me.ModifyButton.BackColor = System.Drawing.Color.White
    Me.ModifyButton.Image = CType(resources.GetObject(Localization.StringTable.LazyString2092()), System.Drawing.Image)
    Me.ModifyButton.Location = New System.Drawing.Point(502, 412)
    Me.ModifyButton.Name = Localization.StringTable.GetString905()
    Me.ModifyButton.Size = New System.Drawing.Size(56, 69)
    Me.ModifyButton.TabIndex = 4
    Me.ModifyButton.Text = Localization.StringTable.GetString906()
    Me.ModifyButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ModifyButton.UseVisualStyleBackColor = False
    '
    'RemoveButton
    '
    Me.RemoveButton.BackColor = System.Drawing.Color.White
    Me.RemoveButton.Image = CType(resources.GetObject(Localization.StringTable.LazyString2087()), System.Drawing.Image)
    Me.RemoveButton.Location = New System.Drawing.Point(560, 412)
    Me.RemoveButton.Name = Localization.StringTable.GetString899()
    Me.RemoveButton.Size = New System.Drawing.Size(62, 69)
    Me.RemoveButton.TabIndex = 5
    Me.RemoveButton.Text = Localization.StringTable.GetString900()
    Me.RemoveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.RemoveButton.UseVisualStyleBackColor = False
    '
    'CloseButton
    '
    Me.CloseButton.BackColor = System.Drawing.Color.White
    Me.CloseButton.Image = CType(resources.GetObject(Localization.StringTable.bYc()), System.Drawing.Image)
    Me.CloseButton.Location = New System.Drawing.Point(740, 412)
    Me.CloseButton.Name = Localization.StringTable.StringAt6549()
    Me.CloseButton.Size = New System.Drawing.Size(56, 69)
    Me.CloseButton.TabIndex = 8
    Me.CloseButton.Text = Localization.StringTable.StringAt6550()
    Me.CloseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.CloseButton.UseVisualStyleBackColor = False
    '
    'DisplayDateColumn
    '
    Me.DisplayDateColumn.DataPropertyName = Localization.StringTable.CachedString720()
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.Format = Localization.StringTable.CachedString721()
    Me.DisplayDateColumn.DefaultCellStyle = DataGridViewCellStyle1
    Me.DisplayDateColumn.HeaderText = Localization.StringTable.dR()
    Me.DisplayDateColumn.Name = Localization.StringTable.LazyString1949()
    Me.DisplayDateColumn.ReadOnly = True
    Me.DisplayDateColumn.Width = 75
    '
    'DateColumn
    '
    Me.DateColumn.DataPropertyName = Localization.StringTable.CachedString723()
    Me.DateColumn.HeaderText = Localization.StringTable.dR()
    Me.DateColumn.Name = Localization.StringTable.CachedString724()
    Me.DateColumn.ReadOnly = True
    Me.DateColumn.Visible = False
    Me.DateColumn.Width = 75
    '
    'NoteColumn
    '
    Me.NoteColumn.DataPropertyName = Localization.StringTable.GetString4671()
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Me.NoteColumn.DefaultCellStyle = DataGridViewCellStyle2
    Me.NoteColumn.HeaderText = Localization.StringTable.GetString14502()
    Me.NoteColumn.Name = Localization.StringTable.GetString14503()
    Me.NoteColumn.ReadOnly = True
    '
    'PartyNameColumn
    '
    Me.PartyNameColumn.DataPropertyName = Localization.StringTable.an()
    Me.PartyNameColumn.HeaderText = Localization.StringTable.aq()
    Me.PartyNameColumn.Name = Localization.StringTable.CachedString729()
    Me.PartyNameColumn.ReadOnly = True
    '
    'AmountColumn
    '
    Me.AmountColumn.DataPropertyName = Localization.StringTable.CachedString732()
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.AmountColumn.DefaultCellStyle = DataGridViewCellStyle3
    Me.AmountColumn.HeaderText = Localization.StringTable.bJ()
    Me.AmountColumn.Name = Localization.StringTable.CachedString733()
    Me.AmountColumn.ReadOnly = True
    '
    'AccountNameColumn
    '
    Me.AccountNameColumn.DataPropertyName = Localization.StringTable.GetString14504()
    Me.AccountNameColumn.HeaderText = Localization.StringTable.GetString14505()
    Me.AccountNameColumn.Name = Localization.StringTable.GetString14506()
    Me.AccountNameColumn.ReadOnly = True
    '
    'AgentNameColumn
    '
    Me.AgentNameColumn.DataPropertyName = Localization.StringTable.StringAt6469()
    Me.AgentNameColumn.HeaderText = Localization.StringTable.GetString837()
    Me.AgentNameColumn.Name = Localization.StringTable.StringAt6470()
    Me.AgentNameColumn.ReadOnly = True
    '
    'ReasonColumn
    '
    Me.ReasonColumn.DataPropertyName = Localization.StringTable.CachedText6024()
    Me.ReasonColumn.HeaderText = Localization.StringTable.CachedText6024()
    Me.ReasonColumn.Name = Localization.StringTable.GetString14507()
    Me.ReasonColumn.ReadOnly = True
    Me.ReasonColumn.Visible = False
    '
    'Reason1Column
    '
    Me.Reason1Column.DataPropertyName = Localization.StringTable.GetString14508()
    Me.Reason1Column.HeaderText = Localization.StringTable.GetString14508()
    Me.Reason1Column.Name = Localization.StringTable.GetString14509()
    Me.Reason1Column.ReadOnly = True
    Me.Reason1Column.Visible = False
    '
    'Reason2Column
    '
    Me.Reason2Column.DataPropertyName = Localization.StringTable.GetString14510()
    Me.Reason2Column.HeaderText = Localization.StringTable.GetString14510()
    Me.Reason2Column.Name = Localization.StringTable.GetString14511()
    Me.Reason2Column.ReadOnly = True
    Me.Reason2Column.Visible = False
    '
    'Reason3Column
    '
    Me.Reason3Column.DataPropertyName = Localization.StringTable.GetString14512()
    Me.Reason3Column.HeaderText = Localization.StringTable.GetString14512()
    Me.Reason3Column.Name = Localization.StringTable.GetString14513()
    Me.Reason3Column.ReadOnly = True
    Me.Reason3Column.Visible = False
    '
    'Reason4Column
    '
    Me.Reason4Column.DataPropertyName = Localization.StringTable.GetString14514()
    Me.Reason4Column.HeaderText = Localization.StringTable.GetString14514()
    Me.Reason4Column.Name = Localization.StringTable.GetString14515()
    Me.Reason4Column.ReadOnly = True
    Me.Reason4Column.Visible = False
    '
    'Reason5Column
    '
    Me.Reason5Column.DataPropertyName = Localization.StringTable.GetString14516()
    Me.Reason5Column.HeaderText = Localization.StringTable.GetString14516()
    Me.Reason5Column.Name = Localization.StringTable.GetString14517()
    Me.Reason5Column.ReadOnly = True
    Me.Reason5Column.Visible = False
    '
    'RemarkColumn
    '
    Me.RemarkColumn.DataPropertyName = Localization.StringTable.CachedString767()
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Me.RemarkColumn.DefaultCellStyle = DataGridViewCellStyle4
    Me.RemarkColumn.HeaderText = Localization.StringTable.Dw()
    Me.RemarkColumn.Name = Localization.StringTable.CachedString769()
    Me.RemarkColumn.ReadOnly = True
    '
    'Remark1Column
    '
    Me.Remark1Column.DataPropertyName = Localization.StringTable.GetString14518()
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Me.Remark1Column.DefaultCellStyle = DataGridViewCellStyle5
    Me.Remark1Column.HeaderText = Localization.StringTable.GetString14519()
    Me.Remark1Column.Name = Localization.StringTable.GetString14520()
    Me.Remark1Column.ReadOnly = True
    '
    'SerialNoColumn
    '
    Me.SerialNoColumn.DataPropertyName = Localization.StringTable.aQ()
    DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.SerialNoColumn.DefaultCellStyle = DataGridViewCellStyle6
    Me.SerialNoColumn.HeaderText = Localization.StringTable.GetStringSlot2672()
    Me.SerialNoColumn.Name = Localization.StringTable.CachedString773()
    Me.SerialNoColumn.ReadOnly = True
    Me.SerialNoColumn.Width = 50
    '
    'PartyColumn
    '
    Me.PartyColumn.DataPropertyName = Localization.StringTable.CachedString784()
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.PartyColumn.DefaultCellStyle = DataGridViewCellStyle7
    Me.PartyColumn.HeaderText = Localization.StringTable.StringAt6492()
    Me.PartyColumn.Name = Localization.StringTable.StringAt6493()
    Me.PartyColumn.ReadOnly = True
    Me.PartyColumn.Visible = False
    '
    'AgentColumn
    '
    Me.AgentColumn.DataPropertyName = Localization.StringTable.StringAt6494()
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.AgentColumn.DefaultCellStyle = DataGridViewCellStyle8
    Me.AgentColumn.HeaderText = Localization.StringTable.StringAt6495()
    Me.AgentColumn.Name = Localization.StringTable.StringAt6496()
    Me.AgentColumn.ReadOnly = True
    Me.AgentColumn.Visible = False
    '
    'AccountColumn
    '
    Me.AccountColumn.DataPropertyName = Localization.StringTable.ResourceString14255()
    DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.AccountColumn.DefaultCellStyle = DataGridViewCellStyle9
    Me.AccountColumn.HeaderText = Localization.StringTable.GetString14521()
    Me.AccountColumn.Name = Localization.StringTable.GetString14522()
    Me.AccountColumn.ReadOnly = True
    Me.AccountColumn.Visible = False
    '
    'VoucherEntryForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ClientSize = New System.Drawing.Size(800, 517)
    Me.Controls.Add(Me.ExitButton)
    Me.Controls.Add(Me.TitleLabel)
    Me.Controls.Add(Me.GridPanel)
    Me.Controls.Add(Me.EntryPanel)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.KeyPreview = True
    Me.Name = Localization.StringTable.GetString14523()
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.EntryPanel.ResumeLayout(False)
    Me.EntryPanel.PerformLayout()
    Me.GridPanel.ResumeLayout(False)
    Me.GridPanel.PerformLayout()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents TitleLabel As System.Windows.Forms.Label
  Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
  Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
  Friend WithEvents DateLabel As System.Windows.Forms.Label
  Friend WithEvents NoteLabel As System.Windows.Forms.Label
  Friend WithEvents NoteBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents PartyLabel As System.Windows.Forms.Label
  Friend WithEvents AmountLabel As System.Windows.Forms.Label
  Friend WithEvents AmountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents RemarkLabel As System.Windows.Forms.Label
  Friend WithEvents RemarkBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents SecondRemarkBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents AgentLabel As System.Windows.Forms.Label
  Friend WithEvents NoAccountLabel As System.Windows.Forms.Label
  Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
  Friend WithEvents BackButton As mySWTOOL.melraRel.MyButton.StylishButton
  Friend WithEvents EntryPanel As System.Windows.Forms.Panel
  Friend WithEvents DatePicker As mySWTOOL.melraRel.Mydate1.MyDate
  Friend WithEvents ReasonBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents FifthReasonBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents FourthReasonBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents ThirdReasonBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents SecondReasonBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents ReasonLabel As System.Windows.Forms.Label
  Friend WithEvents FirstReasonBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
  Friend WithEvents PrintButton As System.Windows.Forms.Button
  Friend WithEvents QueryButton As System.Windows.Forms.Button
  Friend WithEvents SearchBox As System.Windows.Forms.TextBox
  Friend WithEvents GridView As System.Windows.Forms.DataGridView
  Friend WithEvents SearchLabel As System.Windows.Forms.Label
  Friend WithEvents NewButton As System.Windows.Forms.Button
  Friend WithEvents ModifyButton As System.Windows.Forms.Button
  Friend WithEvents RemoveButton As System.Windows.Forms.Button
  Friend WithEvents CloseButton As System.Windows.Forms.Button
  Friend WithEvents AccountNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
  Friend WithEvents AgentBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
  Friend WithEvents PartyBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
  Friend WithEvents NewModeLabel As System.Windows.Forms.Label
  Friend WithEvents DisplayDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents PartyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AccountNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AgentNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents ReasonColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Reason1Column As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Reason2Column As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Reason3Column As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Reason4Column As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Reason5Column As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents RemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Remark1Column As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SerialNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents PartyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AgentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents AccountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
