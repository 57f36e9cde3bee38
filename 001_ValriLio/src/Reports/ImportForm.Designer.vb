Imports Localization

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnBrowse = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnImport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgAssign = New System.Windows.Forms.DataGridView()
        Me.ColSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtCreditSearch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDbSearch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkSelectAll = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DgAssign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Location = New System.Drawing.Point(774, 2)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = StringTable.BtnExitName()
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnExit.TabIndex = 103
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = StringTable.BtnExitText()
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Black
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = StringTable.LblTitleName()
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 102
        Me.LblTitle.Text = StringTable.ResourceString14058()
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnBrowse
        '
        Me.BtnBrowse.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrowse.FlatAppearance.BorderSize = 3
        Me.BtnBrowse.Font = New System.Drawing.Font(StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrowse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrowse.Location = New System.Drawing.Point(640, 40)
        Me.BtnBrowse.Name = StringTable.BtnBrowseName()
        Me.BtnBrowse.Size = New System.Drawing.Size(26, 20)
        Me.BtnBrowse.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnBrowse.TabIndex = 113
        Me.BtnBrowse.TabStop = False
        Me.BtnBrowse.Text = StringTable.GetString4535()
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(48, 43)
        Me.Label1.Name = StringTable.GetString831()
        Me.Label1.Size = New System.Drawing.Size(85, 14)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = StringTable.ResourceString14059()
        '
        'TxtPath
        '
        Me.TxtPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPath.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPath.AllowHelp = False
        Me.TxtPath.AllowsNegative = False
        Me.TxtPath.AllowsSpaces = True
        Me.TxtPath.AllowType = True
        Me.TxtPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtPath.CharCase = True
        Me.TxtPath.conStr = Nothing
        Me.TxtPath.DecimalsPlaces = CType(0, Short)
        Me.TxtPath.Enabled = False
        Me.TxtPath.EnableHelpButton = False
        Me.TxtPath.Font = New System.Drawing.Font(StringTable.AltFontName(), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.ForeColor = System.Drawing.Color.Black
        Me.TxtPath.HasParentCntrl = True
        Me.TxtPath.HelpFieldName = StringTable.BlankText()
        Me.TxtPath.HelpImage = Nothing
        Me.TxtPath.HelpKeyField = StringTable.BlankText()
        Me.TxtPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPath.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPath.Location = New System.Drawing.Point(154, 40)
        Me.TxtPath.MaxLength = 200
        Me.TxtPath.MaxValue = 25.0R
        Me.TxtPath.MinValue = 0R
        Me.TxtPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPath.Name = StringTable.TxtPathName()
        Me.TxtPath.OpenHelpUp = False
        Me.TxtPath.PinCode = False
        Me.TxtPath.Size = New System.Drawing.Size(480, 20)
        Me.TxtPath.TabIndex = 112
        Me.TxtPath.TableName = StringTable.BlankText()
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.Honeydew
        Me.BtnImport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnImport.FlatAppearance.BorderSize = 3
        Me.BtnImport.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.ForeColor = System.Drawing.Color.Black
        Me.BtnImport.Location = New System.Drawing.Point(677, 440)
        Me.BtnImport.Name = StringTable.ResourceString14060()
        Me.BtnImport.Size = New System.Drawing.Size(76, 42)
        Me.BtnImport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnImport.TabIndex = 111
        Me.BtnImport.Text = StringTable.DecodedText3105()
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'DgAssign
        '
        Me.DgAssign.AllowUserToAddRows = False
        Me.DgAssign.AllowUserToDeleteRows = False
        Me.DgAssign.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgAssign.BackgroundColor = System.Drawing.Color.Snow
        Me.DgAssign.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgAssign.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSelect, Me.ColName, Me.ColPan, Me.ColStatus, Me.ColCity, Me.ColMobile, Me.ColId})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgAssign.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgAssign.Location = New System.Drawing.Point(48, 138)
        Me.DgAssign.MultiSelect = False
        Me.DgAssign.Name = StringTable.ResourceString14061()
        Me.DgAssign.RowHeadersVisible = False
        Me.DgAssign.RowHeadersWidth = 10
        Me.DgAssign.Size = New System.Drawing.Size(623, 344)
        Me.DgAssign.TabIndex = 115
        '
        'ColSelect
        '
        Me.ColSelect.HeaderText = StringTable.CachedText1437()
        Me.ColSelect.Name = StringTable.ResourceString14062()
        Me.ColSelect.Width = 15
        '
        'ColName
        '
        Me.ColName.HeaderText = StringTable.NameHeaderText()
        Me.ColName.Name = StringTable.ResourceString14063()
        Me.ColName.ReadOnly = True
        Me.ColName.Width = 200
        '
        'ColPan
        '
        Me.ColPan.HeaderText = StringTable.GetString5775()
        Me.ColPan.Name = StringTable.ResourceString14064()
        Me.ColPan.ReadOnly = True
        Me.ColPan.Width = 80
        '
        'ColStatus
        '
        Me.ColStatus.HeaderText = StringTable.GetCachedString2873()
        Me.ColStatus.Name = StringTable.ResourceString14065()
        Me.ColStatus.ReadOnly = True
        '
        'ColCity
        '
        Me.ColCity.HeaderText = StringTable.CityHeaderText()
        Me.ColCity.Name = StringTable.ResourceString14066()
        Me.ColCity.ReadOnly = True
        '
        'ColMobile
        '
        Me.ColMobile.HeaderText = StringTable.StringAt6457()
        Me.ColMobile.Name = StringTable.ResourceString14067()
        Me.ColMobile.ReadOnly = True
        '
        'ColId
        '
        Me.ColId.HeaderText = StringTable.GetString12996()
        Me.ColId.Name = StringTable.ResourceString14068()
        Me.ColId.ReadOnly = True
        Me.ColId.Visible = False
        '
        'TxtCreditSearch
        '
        Me.TxtCreditSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCreditSearch.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TxtCreditSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCreditSearch.AllowHelp = False
        Me.TxtCreditSearch.AllowsNegative = False
        Me.TxtCreditSearch.AllowsSpaces = True
        Me.TxtCreditSearch.AllowType = False
        Me.TxtCreditSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtCreditSearch.BackColor = System.Drawing.Color.White
        Me.TxtCreditSearch.BlankRowAdd = False
        Me.TxtCreditSearch.CharCase = True
        Me.TxtCreditSearch.ChkAll = Nothing
        Me.TxtCreditSearch.conStr = Nothing
        Me.TxtCreditSearch.DbCondition = StringTable.ResourceString14069()
        Me.TxtCreditSearch.DbFieldNames = New String() {StringTable.NameField(), StringTable.ResourceString14070(), StringTable.HelpKeyColumn()}
        Me.TxtCreditSearch.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtCreditSearch.DbGridHeadText = New String() {StringTable.ResourceString14071(), StringTable.ResourceString14072(), StringTable.HelpKeyHeader()}
        Me.TxtCreditSearch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCreditSearch.DbSourceFile = StringTable.HelpSourceFile()
        Me.TxtCreditSearch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtCreditSearch.DbTableName = StringTable.GetString4895()
        Me.TxtCreditSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtCreditSearch.EnableHelpButton = False
        Me.TxtCreditSearch.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCreditSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtCreditSearch.GrdHlp = Nothing
        Me.TxtCreditSearch.GridAllowSorted = True
        Me.TxtCreditSearch.HasParentCntrl = True
        Me.TxtCreditSearch.HelpFieldName = StringTable.BlankText()
        Me.TxtCreditSearch.HelpImage = Nothing
        Me.TxtCreditSearch.HelpKeyField = StringTable.BlankText()
        Me.TxtCreditSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCreditSearch.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TxtCreditSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCreditSearch.Location = New System.Drawing.Point(154, 110)
        Me.TxtCreditSearch.MaxValue = 999999999999999R
        Me.TxtCreditSearch.MinValue = 0R
        Me.TxtCreditSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtCreditSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtCreditSearch.Name = StringTable.ResourceString14073()
        Me.TxtCreditSearch.OpenHelpUp = False
        Me.TxtCreditSearch.PinCode = False
        Me.TxtCreditSearch.ReadOnly = True
        Me.TxtCreditSearch.Size = New System.Drawing.Size(345, 21)
        Me.TxtCreditSearch.TabIndex = 121
        Me.TxtCreditSearch.TableName = StringTable.BlankText()
        Me.TxtCreditSearch.TxtSearch = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!)
        Me.Label3.Location = New System.Drawing.Point(48, 114)
        Me.Label3.Name = StringTable.CachedString606()
        Me.Label3.Size = New System.Drawing.Size(83, 14)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = StringTable.ResourceString14071()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!)
        Me.Label2.Location = New System.Drawing.Point(48, 90)
        Me.Label2.Name = StringTable.Label2Name()
        Me.Label2.Size = New System.Drawing.Size(79, 14)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = StringTable.ResourceString14074()
        '
        'TxtDbSearch
        '
        Me.TxtDbSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDbSearch.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TxtDbSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDbSearch.AllowHelp = False
        Me.TxtDbSearch.AllowsNegative = False
        Me.TxtDbSearch.AllowsSpaces = True
        Me.TxtDbSearch.AllowType = False
        Me.TxtDbSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtDbSearch.BackColor = System.Drawing.Color.White
        Me.TxtDbSearch.BlankRowAdd = False
        Me.TxtDbSearch.CharCase = True
        Me.TxtDbSearch.ChkAll = Nothing
        Me.TxtDbSearch.conStr = Nothing
        Me.TxtDbSearch.DbCondition = StringTable.ResourceString14075()
        Me.TxtDbSearch.DbFieldNames = New String() {StringTable.NameField(), StringTable.ResourceString14070(), StringTable.HelpKeyColumn()}
        Me.TxtDbSearch.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtDbSearch.DbGridHeadText = New String() {StringTable.ResourceString14074(), StringTable.ResourceString14072(), StringTable.HelpKeyHeader()}
        Me.TxtDbSearch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtDbSearch.DbSourceFile = StringTable.HelpSourceFile()
        Me.TxtDbSearch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtDbSearch.DbTableName = StringTable.GetString4895()
        Me.TxtDbSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtDbSearch.EnableHelpButton = False
        Me.TxtDbSearch.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDbSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtDbSearch.GrdHlp = Nothing
        Me.TxtDbSearch.GridAllowSorted = True
        Me.TxtDbSearch.HasParentCntrl = True
        Me.TxtDbSearch.HelpFieldName = StringTable.BlankText()
        Me.TxtDbSearch.HelpImage = Nothing
        Me.TxtDbSearch.HelpKeyField = StringTable.BlankText()
        Me.TxtDbSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDbSearch.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TxtDbSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDbSearch.Location = New System.Drawing.Point(154, 86)
        Me.TxtDbSearch.MaxValue = 999999999999999R
        Me.TxtDbSearch.MinValue = 0R
        Me.TxtDbSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtDbSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtDbSearch.Name = StringTable.ResourceString14076()
        Me.TxtDbSearch.OpenHelpUp = False
        Me.TxtDbSearch.PinCode = False
        Me.TxtDbSearch.ReadOnly = True
        Me.TxtDbSearch.Size = New System.Drawing.Size(345, 21)
        Me.TxtDbSearch.TabIndex = 120
        Me.TxtDbSearch.TableName = StringTable.BlankText()
        Me.TxtDbSearch.TxtSearch = Nothing
        '
        'ChkSelectAll
        '
        Me.ChkSelectAll.AutoSize = True
        Me.ChkSelectAll.Checked = True
        Me.ChkSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSelectAll.Location = New System.Drawing.Point(48, 488)
        Me.ChkSelectAll.Name = StringTable.ResourceString14077()
        Me.ChkSelectAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkSelectAll.TabIndex = 277
        Me.ChkSelectAll.Text = StringTable.GetString834()
        Me.ChkSelectAll.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(48, 67)
        Me.Label4.Name = StringTable.Label4Name()
        Me.Label4.Size = New System.Drawing.Size(618, 14)
        Me.Label4.TabIndex = 278
        Me.Label4.Text = StringTable.ResourceString14078()
        '
        'ImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ChkSelectAll)
        Me.Controls.Add(Me.TxtCreditSearch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtDbSearch)
        Me.Controls.Add(Me.DgAssign)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtPath)
        Me.Controls.Add(Me.BtnImport)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.ResourceString14079()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.ResourceString14080()
        CType(Me.DgAssign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgAssign As System.Windows.Forms.DataGridView
    Friend WithEvents ColSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtCreditSearch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDbSearch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
