Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MergeForm2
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
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnMerge = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.RdDb = New System.Windows.Forms.RadioButton()
        Me.RdCredit = New System.Windows.Forms.RadioButton()
        Me.TxtToSearch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.TxtFromSearch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ConditionLabel = New System.Windows.Forms.Label()
        Me.ContentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(Global.Localization.StringTable.FontName(), 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = Global.Localization.StringTable.TitleLabelName()
        Me.LblTitle.Size = New System.Drawing.Size(800, 34)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = Global.Localization.StringTable.CachedString15088()
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Font = New System.Drawing.Font(Global.Localization.StringTable.FontName(), 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.Location = New System.Drawing.Point(770, 3)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = Global.Localization.StringTable.ExitButtonName()
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon_Orange
        Me.BtnExit.TabIndex = 100
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = Global.Localization.StringTable.ExitButtonText()
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnMerge
        '
        Me.BtnMerge.BackColor = System.Drawing.Color.Honeydew
        Me.BtnMerge.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMerge.FlatAppearance.BorderSize = 2
        Me.BtnMerge.Font = New System.Drawing.Font(Global.Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMerge.ForeColor = System.Drawing.Color.Maroon
        Me.BtnMerge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMerge.ImageKey = Global.Localization.StringTable.MergeImageKey()
        Me.BtnMerge.Location = New System.Drawing.Point(395, 274)
        Me.BtnMerge.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMerge.Name = Global.Localization.StringTable.CachedString15081()
        Me.BtnMerge.Size = New System.Drawing.Size(182, 62)
        Me.BtnMerge.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon_Orange
        Me.BtnMerge.TabIndex = 4
        Me.BtnMerge.Text = Global.Localization.StringTable.CachedString15089()
        Me.BtnMerge.UseVisualStyleBackColor = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContentPanel.Controls.Add(Me.RdDb)
        Me.ContentPanel.Controls.Add(Me.RdCredit)
        Me.ContentPanel.Location = New System.Drawing.Point(233, 116)
        Me.ContentPanel.Name = Global.Localization.StringTable.PanelName()
        Me.ContentPanel.Size = New System.Drawing.Size(167, 32)
        Me.ContentPanel.TabIndex = 1
        Me.ContentPanel.TabStop = True
        '
        'RdDb
        '
        Me.RdDb.AutoSize = True
        Me.RdDb.Checked = True
        Me.RdDb.Font = New System.Drawing.Font(Global.Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDb.Location = New System.Drawing.Point(9, 6)
        Me.RdDb.Name = Global.Localization.StringTable.CachedString15090()
        Me.RdDb.Size = New System.Drawing.Size(54, 19)
        Me.RdDb.TabIndex = 1
        Me.RdDb.TabStop = True
        Me.RdDb.Text = Global.Localization.StringTable.CachedString15091()
        Me.RdDb.UseVisualStyleBackColor = True
        '
        'RdCredit
        '
        Me.RdCredit.AutoSize = True
        Me.RdCredit.Font = New System.Drawing.Font(Global.Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCredit.Location = New System.Drawing.Point(80, 6)
        Me.RdCredit.Name = Global.Localization.StringTable.CachedString15092()
        Me.RdCredit.Size = New System.Drawing.Size(57, 19)
        Me.RdCredit.TabIndex = 2
        Me.RdCredit.Text = Global.Localization.StringTable.StringAt6412()
        Me.RdCredit.UseVisualStyleBackColor = True
        '
        'TxtToSearch
        '
        Me.TxtToSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtToSearch.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtToSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtToSearch.AllowHelp = False
        Me.TxtToSearch.AllowsNegative = False
        Me.TxtToSearch.AllowsSpaces = True
        Me.TxtToSearch.AllowType = False
        Me.TxtToSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCase
        Me.TxtToSearch.BackColor = System.Drawing.Color.White
        Me.TxtToSearch.BlankRowAdd = False
        Me.TxtToSearch.CharCase = True
        Me.TxtToSearch.ChkAll = Nothing
        Me.TxtToSearch.conStr = Nothing
        Me.TxtToSearch.DbCondition = Global.Localization.StringTable.ResourceString14075()
        Me.TxtToSearch.DbFieldNames = New String() {Global.Localization.StringTable.FirstFieldName(), Global.Localization.StringTable.ResourceString14070(), Global.Localization.StringTable.ThirdFieldName()}
        Me.TxtToSearch.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtToSearch.DbGridHeadText = New String() {Global.Localization.StringTable.CachedString15093(), Global.Localization.StringTable.ResourceString14072(), Global.Localization.StringTable.ThirdHeadText()}
        Me.TxtToSearch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtToSearch.DbSourceFile = Global.Localization.StringTable.SourceFileName()
        Me.TxtToSearch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SelfConst
        Me.TxtToSearch.DbTableName = Global.Localization.StringTable.GetString4895()
        Me.TxtToSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtToSearch.EnableHelpButton = False
        Me.TxtToSearch.Font = New System.Drawing.Font(Global.Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtToSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtToSearch.GrdHlp = Nothing
        Me.TxtToSearch.GridAllowSorted = True
        Me.TxtToSearch.HasParentCntrl = True
        Me.TxtToSearch.HelpFieldName = ""
        Me.TxtToSearch.HelpImage = Nothing
        Me.TxtToSearch.HelpKeyField = ""
        Me.TxtToSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtToSearch.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtToSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtToSearch.Location = New System.Drawing.Point(233, 195)
        Me.TxtToSearch.MaxValue = 999999999999999.0R
        Me.TxtToSearch.MinValue = 0.0R
        Me.TxtToSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ProItem
        Me.TxtToSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PPN
        Me.TxtToSearch.Name = Global.Localization.StringTable.CachedString15094()
        Me.TxtToSearch.OpenHelpUp = False
        Me.TxtToSearch.PinCode = False
        Me.TxtToSearch.ReadOnly = True
        Me.TxtToSearch.Size = New System.Drawing.Size(446, 21)
        Me.TxtToSearch.TabIndex = 3
        Me.TxtToSearch.TableName = ""
        Me.TxtToSearch.TxtSearch = Nothing
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(145, 199)
        Me.ToLabel.Name = Global.Localization.StringTable.CachedString606()
        Me.ToLabel.Size = New System.Drawing.Size(68, 13)
        Me.ToLabel.TabIndex = 109
        Me.ToLabel.Text = Global.Localization.StringTable.CachedString15095()
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(145, 167)
        Me.FromLabel.Name = Global.Localization.StringTable.FromLabelName()
        Me.FromLabel.Size = New System.Drawing.Size(78, 13)
        Me.FromLabel.TabIndex = 108
        Me.FromLabel.Text = Global.Localization.StringTable.CachedString15096()
        '
        'TxtFromSearch
        '
        Me.TxtFromSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFromSearch.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtFromSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFromSearch.AllowHelp = False
        Me.TxtFromSearch.AllowsNegative = False
        Me.TxtFromSearch.AllowsSpaces = True
        Me.TxtFromSearch.AllowType = False
        Me.TxtFromSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCase
        Me.TxtFromSearch.BackColor = System.Drawing.Color.White
        Me.TxtFromSearch.BlankRowAdd = False
        Me.TxtFromSearch.CharCase = True
        Me.TxtFromSearch.ChkAll = Nothing
        Me.TxtFromSearch.conStr = Nothing
        Me.TxtFromSearch.DbCondition = Global.Localization.StringTable.ResourceString14075()
        Me.TxtFromSearch.DbFieldNames = New String() {Global.Localization.StringTable.FirstFieldName(), Global.Localization.StringTable.ResourceString14070(), Global.Localization.StringTable.ThirdFieldName()}
        Me.TxtFromSearch.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtFromSearch.DbGridHeadText = New String() {Global.Localization.StringTable.CachedString15093(), Global.Localization.StringTable.ResourceString14072(), Global.Localization.StringTable.ThirdHeadText()}
        Me.TxtFromSearch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtFromSearch.DbSourceFile = Global.Localization.StringTable.SourceFileName()
        Me.TxtFromSearch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SelfConst
        Me.TxtFromSearch.DbTableName = Global.Localization.StringTable.GetString4895()
        Me.TxtFromSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtFromSearch.EnableHelpButton = False
        Me.TxtFromSearch.Font = New System.Drawing.Font(Global.Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFromSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtFromSearch.GrdHlp = Nothing
        Me.TxtFromSearch.GridAllowSorted = True
        Me.TxtFromSearch.HasParentCntrl = True
        Me.TxtFromSearch.HelpFieldName = ""
        Me.TxtFromSearch.HelpImage = Nothing
        Me.TxtFromSearch.HelpKeyField = ""
        Me.TxtFromSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFromSearch.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtFromSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFromSearch.Location = New System.Drawing.Point(233, 163)
        Me.TxtFromSearch.MaxValue = 999999999999999.0R
        Me.TxtFromSearch.MinValue = 0.0R
        Me.TxtFromSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ProItem
        Me.TxtFromSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PPN
        Me.TxtFromSearch.Name = Global.Localization.StringTable.CachedString15097()
        Me.TxtFromSearch.OpenHelpUp = False
        Me.TxtFromSearch.PinCode = False
        Me.TxtFromSearch.ReadOnly = True
        Me.TxtFromSearch.Size = New System.Drawing.Size(446, 21)
        Me.TxtFromSearch.TabIndex = 2
        Me.TxtFromSearch.TableName = ""
        Me.TxtFromSearch.TxtSearch = Nothing
        '
        'ConditionLabel
        '
        Me.ConditionLabel.AutoSize = True
        Me.ConditionLabel.Location = New System.Drawing.Point(145, 126)
        Me.ConditionLabel.Name = Global.Localization.StringTable.GetString831()
        Me.ConditionLabel.Size = New System.Drawing.Size(61, 13)
        Me.ConditionLabel.TabIndex = 110
        Me.ConditionLabel.Text = Global.Localization.StringTable.CachedString15098()
        '
        'MergeForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ConditionLabel)
        Me.Controls.Add(Me.TxtToSearch)
        Me.Controls.Add(Me.ToLabel)
        Me.Controls.Add(Me.FromLabel)
        Me.Controls.Add(Me.TxtFromSearch)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.BtnMerge)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Global.Localization.StringTable.CachedString15099()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnMerge As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents RdDb As RadioButton
    Friend WithEvents RdCredit As RadioButton
    Friend WithEvents TxtToSearch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ToLabel As Label
    Friend WithEvents FromLabel As Label
    Friend WithEvents TxtFromSearch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ConditionLabel As Label
End Class
End Namespace
