Imports Localization

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssignmentImportForm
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
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnImort = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dgAss = New System.Windows.Forms.DataGridView()
        Me.DgSel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgMob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtCrSch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDbSch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        CType(Me.dgAss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Black
        Me.btn_exit.Location = New System.Drawing.Point(774, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = StringTable.ExitButtonName()
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btn_exit.TabIndex = 7
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = StringTable.ExitButtonText()
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Black
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = StringTable.TitleLabelName()
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 102
        Me.LblTitle.Text = StringTable.GetString23811()
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnBrw
        '
        Me.BtnBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrw.FlatAppearance.BorderSize = 3
        Me.BtnBrw.Font = New System.Drawing.Font(StringTable.FontName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrw.Location = New System.Drawing.Point(640, 46)
        Me.BtnBrw.Name = StringTable.BrowseButtonName()
        Me.BtnBrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnBrw.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BtnBrw.TabIndex = 113
        Me.BtnBrw.TabStop = False
        Me.BtnBrw.Text = StringTable.GetString4535()
        Me.BtnBrw.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(40, 49)
        Me.Label1.Name = StringTable.GetString831()
        Me.Label1.Size = New System.Drawing.Size(84, 14)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = StringTable.StringAt33099()
        '
        'TxtPath
        '
        Me.TxtPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPath.ActiveFont = New System.Drawing.Font(StringTable.FontName3(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPath.AllowHelp = False
        Me.TxtPath.AllowsNegative = False
        Me.TxtPath.AllowsSpaces = True
        Me.TxtPath.AllowType = True
        Me.TxtPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Frm_Case
        Me.TxtPath.CharCase = True
        Me.TxtPath.conStr = Nothing
        Me.TxtPath.DecimalsPlaces = CType(0, Short)
        Me.TxtPath.Enabled = False
        Me.TxtPath.EnableHelpButton = False
        Me.TxtPath.Font = New System.Drawing.Font(StringTable.FontName2(), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.ForeColor = System.Drawing.Color.Black
        Me.TxtPath.HasParentCntrl = True
        Me.TxtPath.HelpFieldName = StringTable.EmptyText()
        Me.TxtPath.HelpImage = Nothing
        Me.TxtPath.HelpKeyField = StringTable.EmptyText()
        Me.TxtPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPath.InActiveFont = New System.Drawing.Font(StringTable.FontName3(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPath.Location = New System.Drawing.Point(130, 46)
        Me.TxtPath.MaxLength = 200
        Me.TxtPath.MaxValue = 25.0R
        Me.TxtPath.MinValue = 0.0R
        Me.TxtPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Frm_Type
        Me.TxtPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph2
        Me.TxtPath.Name = StringTable.PathTextboxName()
        Me.TxtPath.OpenHelpUp = False
        Me.TxtPath.PinCode = False
        Me.TxtPath.Size = New System.Drawing.Size(504, 20)
        Me.TxtPath.TabIndex = 1
        Me.TxtPath.TableName = StringTable.EmptyText()
        '
        'btnImort
        '
        Me.btnImort.BackColor = System.Drawing.Color.AliceBlue
        Me.btnImort.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImort.FlatAppearance.BorderSize = 3
        Me.btnImort.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImort.ForeColor = System.Drawing.Color.Black
        Me.btnImort.Location = New System.Drawing.Point(682, 440)
        Me.btnImort.Name = StringTable.ResourceString14060()
        Me.btnImort.Size = New System.Drawing.Size(76, 42)
        Me.btnImort.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnImort.TabIndex = 5
        Me.btnImort.Text = StringTable.DecodedText3105()
        Me.btnImort.UseVisualStyleBackColor = False
        '
        'dgAss
        '
        Me.dgAss.AllowUserToAddRows = False
        Me.dgAss.AllowUserToDeleteRows = False
        Me.dgAss.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgAss.BackgroundColor = System.Drawing.Color.Snow
        Me.dgAss.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAss.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgSel, Me.DgName, Me.DgTIN, Me.DgStatus, Me.DgCity, Me.DgMob, Me.DgId})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAss.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgAss.Location = New System.Drawing.Point(43, 152)
        Me.dgAss.MultiSelect = False
        Me.dgAss.Name = StringTable.ResourceString14061()
        Me.dgAss.RowHeadersVisible = False
        Me.dgAss.RowHeadersWidth = 10
        Me.dgAss.Size = New System.Drawing.Size(623, 330)
        Me.dgAss.TabIndex = 115
        '
        'DgSel
        '
        Me.DgSel.HeaderText = StringTable.CachedText1437()
        Me.DgSel.Name = StringTable.ResourceString14062()
        Me.DgSel.Width = 15
        '
        'DgName
        '
        Me.DgName.HeaderText = StringTable.NameHeaderText()
        Me.DgName.Name = StringTable.ResourceString14063()
        Me.DgName.ReadOnly = True
        Me.DgName.Width = 200
        '
        'DgTIN
        '
        Me.DgTIN.HeaderText = StringTable.StringAt24000()
        Me.DgTIN.Name = StringTable.StringAt33100()
        Me.DgTIN.ReadOnly = True
        Me.DgTIN.Width = 80
        '
        'DgStatus
        '
        Me.DgStatus.HeaderText = StringTable.GetCachedString2873()
        Me.DgStatus.Name = StringTable.ResourceString14065()
        Me.DgStatus.ReadOnly = True
        '
        'DgCity
        '
        Me.DgCity.HeaderText = StringTable.CityHeaderText()
        Me.DgCity.Name = StringTable.ResourceString14066()
        Me.DgCity.ReadOnly = True
        '
        'DgMob
        '
        Me.DgMob.HeaderText = StringTable.StringAt6457()
        Me.DgMob.Name = StringTable.ResourceString14067()
        Me.DgMob.ReadOnly = True
        '
        'DgId
        '
        Me.DgId.HeaderText = StringTable.GetString12996()
        Me.DgId.Name = StringTable.ResourceString14068()
        Me.DgId.ReadOnly = True
        Me.DgId.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(40, 75)
        Me.Label4.Name = StringTable.HintLabelName()
        Me.Label4.Size = New System.Drawing.Size(618, 14)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = StringTable.StringAt33101()
        '
        'TxtCrSch
        '
        Me.TxtCrSch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCrSch.ActiveFont = New System.Drawing.Font(StringTable.FontName2(), 9.0!)
        Me.TxtCrSch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrSch.AllowHelp = False
        Me.TxtCrSch.AllowsNegative = False
        Me.TxtCrSch.AllowsSpaces = True
        Me.TxtCrSch.AllowType = False
        Me.TxtCrSch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Frm_Case
        Me.TxtCrSch.BackColor = System.Drawing.Color.White
        Me.TxtCrSch.BlankRowAdd = False
        Me.TxtCrSch.CharCase = True
        Me.TxtCrSch.conStr = Nothing
        Me.TxtCrSch.DbCondition = StringTable.ResourceString14069()
        Me.TxtCrSch.DbFieldNames = New String() {StringTable.NameFieldText(), StringTable.ResourceString14070(), StringTable.CodeFieldText()}
        Me.TxtCrSch.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtCrSch.DbGridHeadText = New String() {StringTable.NameFieldText(), StringTable.StringAt27877(), StringTable.CodeFieldText()}
        Me.TxtCrSch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCrSch.DbSourceFile = StringTable.SourceFileText()
        Me.TxtCrSch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.t_dbf
        Me.TxtCrSch.DbTableName = StringTable.GetString4895()
        Me.TxtCrSch.DecimalsPlaces = CType(0, Short)
        Me.TxtCrSch.EnableHelpButton = False
        Me.TxtCrSch.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrSch.ForeColor = System.Drawing.Color.Black
        Me.TxtCrSch.GrdHlp = Nothing
        Me.TxtCrSch.GridAllowSorted = True
        Me.TxtCrSch.HasParentCntrl = True
        Me.TxtCrSch.HelpFieldName = StringTable.EmptyText()
        Me.TxtCrSch.HelpImage = Nothing
        Me.TxtCrSch.HelpKeyField = StringTable.EmptyText()
        Me.TxtCrSch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCrSch.InActiveFont = New System.Drawing.Font(StringTable.FontName2(), 9.0!)
        Me.TxtCrSch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrSch.Location = New System.Drawing.Point(133, 119)
        Me.TxtCrSch.MaxValue = 999999999999999.0R
        Me.TxtCrSch.MinValue = 0.0R
        Me.TxtCrSch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Frm_Type
        Me.TxtCrSch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph2
        Me.TxtCrSch.Name = StringTable.ResourceString14073()
        Me.TxtCrSch.OpenHelpUp = False
        Me.TxtCrSch.PinCode = False
        Me.TxtCrSch.ReadOnly = True
        Me.TxtCrSch.Size = New System.Drawing.Size(345, 21)
        Me.TxtCrSch.TabIndex = 3
        Me.TxtCrSch.TableName = StringTable.EmptyText()
        Me.TxtCrSch.TxtSearch = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 123)
        Me.Label3.Name = StringTable.CachedString606()
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = StringTable.ResourceString14071()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 98)
        Me.Label2.Name = StringTable.DatabaseLabelName()
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = StringTable.ResourceString14074()
        '
        'TxtDbSch
        '
        Me.TxtDbSch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDbSch.ActiveFont = New System.Drawing.Font(StringTable.FontName2(), 9.0!)
        Me.TxtDbSch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDbSch.AllowHelp = False
        Me.TxtDbSch.AllowsNegative = False
        Me.TxtDbSch.AllowsSpaces = True
        Me.TxtDbSch.AllowType = False
        Me.TxtDbSch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Frm_Case
        Me.TxtDbSch.BackColor = System.Drawing.Color.White
        Me.TxtDbSch.BlankRowAdd = False
        Me.TxtDbSch.CharCase = True
        Me.TxtDbSch.conStr = Nothing
        Me.TxtDbSch.DbCondition = StringTable.ResourceString14075()
        Me.TxtDbSch.DbFieldNames = New String() {StringTable.NameFieldText(), StringTable.ResourceString14070(), StringTable.CodeFieldText()}
        Me.TxtDbSch.DbFieldWidth = New Integer() {260, 160, 1}
        Me.TxtDbSch.DbGridHeadText = New String() {StringTable.NameFieldText(), StringTable.StringAt27877(), StringTable.CodeFieldText()}
        Me.TxtDbSch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtDbSch.DbSourceFile = StringTable.SourceFileText()
        Me.TxtDbSch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.t_dbf
        Me.TxtDbSch.DbTableName = StringTable.GetString4895()
        Me.TxtDbSch.DecimalsPlaces = CType(0, Short)
        Me.TxtDbSch.EnableHelpButton = False
        Me.TxtDbSch.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDbSch.ForeColor = System.Drawing.Color.Black
        Me.TxtDbSch.GrdHlp = Nothing
        Me.TxtDbSch.GridAllowSorted = True
        Me.TxtDbSch.HasParentCntrl = True
        Me.TxtDbSch.HelpFieldName = StringTable.EmptyText()
        Me.TxtDbSch.HelpImage = Nothing
        Me.TxtDbSch.HelpKeyField = StringTable.EmptyText()
        Me.TxtDbSch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDbSch.InActiveFont = New System.Drawing.Font(StringTable.FontName2(), 9.0!)
        Me.TxtDbSch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDbSch.Location = New System.Drawing.Point(133, 94)
        Me.TxtDbSch.MaxValue = 999999999999999.0R
        Me.TxtDbSch.MinValue = 0.0R
        Me.TxtDbSch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Frm_Type
        Me.TxtDbSch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph2
        Me.TxtDbSch.Name = StringTable.ResourceString14076()
        Me.TxtDbSch.OpenHelpUp = False
        Me.TxtDbSch.PinCode = False
        Me.TxtDbSch.ReadOnly = True
        Me.TxtDbSch.Size = New System.Drawing.Size(345, 21)
        Me.TxtDbSch.TabIndex = 2
        Me.TxtDbSch.TableName = StringTable.EmptyText()
        Me.TxtDbSch.TxtSearch = Nothing
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(43, 487)
        Me.ChkAll.Name = StringTable.GetString833()
        Me.ChkAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkAll.TabIndex = 126
        Me.ChkAll.Text = StringTable.GetString834()
        Me.ChkAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'AssignmentImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ChkAll)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtCrSch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtDbSch)
        Me.Controls.Add(Me.dgAss)
        Me.Controls.Add(Me.BtnBrw)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtPath)
        Me.Controls.Add(Me.btnImort)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.StringAt33102()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.ResourceString14080()
        CType(Me.dgAss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnImort As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents dgAss As System.Windows.Forms.DataGridView
    Friend WithEvents DgSel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgMob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
End Class
End Namespace
