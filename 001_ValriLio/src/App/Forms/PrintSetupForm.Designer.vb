Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSetupForm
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
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.EntryButton = New System.Windows.Forms.Button()
        Me.EntryPanel = New System.Windows.Forms.Panel()
        Me.Header1TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Header2TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Header3TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.FileNameTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FileListCombo = New System.Windows.Forms.ComboBox()
        Me.FileListLabel = New System.Windows.Forms.Label()
        Me.SelectAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.ColumnGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WidthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintIndexColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HeaderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTitleLabel = New System.Windows.Forms.Label()
        Me.SavePanel = New System.Windows.Forms.Panel()
        Me.SaveFormatButton = New System.Windows.Forms.Button()
        Me.SavePanelTitle = New System.Windows.Forms.Label()
        Me.GridButton = New System.Windows.Forms.Button()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.EntryPanel.SuspendLayout()
        CType(Me.ColumnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SavePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'EntryButton
        '
        Me.EntryButton.Location = New System.Drawing.Point(345, 2)
        Me.EntryButton.Name = "EntryButton"
        Me.EntryButton.Size = New System.Drawing.Size(35, 25)
        Me.EntryButton.TabIndex = 3
        Me.EntryButton.Text = "..."
        Me.EntryButton.UseMnemonic = False
        Me.EntryButton.UseVisualStyleBackColor = False
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.Color.White
        Me.EntryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EntryPanel.Controls.Add(Me.EntryButton)
        Me.EntryPanel.Controls.Add(Me.Header1TextBox)
        Me.EntryPanel.Controls.Add(Me.Header2TextBox)
        Me.EntryPanel.Controls.Add(Me.Header3TextBox)
        Me.EntryPanel.Controls.Add(Me.TitleLabel)
        Me.EntryPanel.Location = New System.Drawing.Point(113, 350)
        Me.EntryPanel.Name = "EntryPanel"
        Me.EntryPanel.Size = New System.Drawing.Size(383, 137)
        Me.EntryPanel.TabIndex = 4
        '
        'Header1TextBox
        '
        Me.Header1TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Header1TextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Header1TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Header1TextBox.AllowHelp = False
        Me.Header1TextBox.AllowsNegative = False
        Me.Header1TextBox.AllowsSpaces = True
        Me.Header1TextBox.AllowType = False
        Me.Header1TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Header1TextBox.BackColor = System.Drawing.Color.White
        Me.Header1TextBox.CharCase = True
        Me.Header1TextBox.conStr = Nothing
        Me.Header1TextBox.DecimalsPlaces = CType(0, Short)
        Me.Header1TextBox.EnableHelpButton = False
        Me.Header1TextBox.ForeColor = System.Drawing.Color.Black
        Me.Header1TextBox.HasParentCntrl = True
        Me.Header1TextBox.HelpFieldName = ""
        Me.Header1TextBox.HelpImage = Nothing
        Me.Header1TextBox.HelpKeyField = ""
        Me.Header1TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Header1TextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Header1TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Header1TextBox.Location = New System.Drawing.Point(25, 48)
        Me.Header1TextBox.MaxLength = 78
        Me.Header1TextBox.MaxValue = 999999999999999.0R
        Me.Header1TextBox.MinValue = 0R
        Me.Header1TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Header1TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Header1TextBox.Name = "Header1TextBox"
        Me.Header1TextBox.OpenHelpUp = False
        Me.Header1TextBox.PinCode = False
        Me.Header1TextBox.Size = New System.Drawing.Size(344, 20)
        Me.Header1TextBox.TabIndex = 5
        Me.Header1TextBox.TableName = ""
        '
        'Header2TextBox
        '
        Me.Header2TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Header2TextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Header2TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Header2TextBox.AllowHelp = False
        Me.Header2TextBox.AllowsNegative = False
        Me.Header2TextBox.AllowsSpaces = True
        Me.Header2TextBox.AllowType = False
        Me.Header2TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Header2TextBox.BackColor = System.Drawing.Color.White
        Me.Header2TextBox.CharCase = True
        Me.Header2TextBox.conStr = Nothing
        Me.Header2TextBox.DecimalsPlaces = CType(0, Short)
        Me.Header2TextBox.EnableHelpButton = False
        Me.Header2TextBox.ForeColor = System.Drawing.Color.Black
        Me.Header2TextBox.HasParentCntrl = True
        Me.Header2TextBox.HelpFieldName = ""
        Me.Header2TextBox.HelpImage = Nothing
        Me.Header2TextBox.HelpKeyField = ""
        Me.Header2TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Header2TextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Header2TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Header2TextBox.Location = New System.Drawing.Point(25, 74)
        Me.Header2TextBox.MaxLength = 78
        Me.Header2TextBox.MaxValue = 999999999999999.0R
        Me.Header2TextBox.MinValue = 0R
        Me.Header2TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Header2TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Header2TextBox.Name = "Header2TextBox"
        Me.Header2TextBox.OpenHelpUp = False
        Me.Header2TextBox.PinCode = False
        Me.Header2TextBox.Size = New System.Drawing.Size(344, 20)
        Me.Header2TextBox.TabIndex = 6
        Me.Header2TextBox.TableName = ""
        '
        'Header3TextBox
        '
        Me.Header3TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Header3TextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Header3TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Header3TextBox.AllowHelp = False
        Me.Header3TextBox.AllowsNegative = False
        Me.Header3TextBox.AllowsSpaces = True
        Me.Header3TextBox.AllowType = False
        Me.Header3TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Header3TextBox.BackColor = System.Drawing.Color.White
        Me.Header3TextBox.CharCase = True
        Me.Header3TextBox.conStr = Nothing
        Me.Header3TextBox.DecimalsPlaces = CType(0, Short)
        Me.Header3TextBox.EnableHelpButton = False
        Me.Header3TextBox.ForeColor = System.Drawing.Color.Black
        Me.Header3TextBox.HasParentCntrl = True
        Me.Header3TextBox.HelpFieldName = ""
        Me.Header3TextBox.HelpImage = Nothing
        Me.Header3TextBox.HelpKeyField = ""
        Me.Header3TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Header3TextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Header3TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Header3TextBox.Location = New System.Drawing.Point(25, 100)
        Me.Header3TextBox.MaxLength = 78
        Me.Header3TextBox.MaxValue = 999999999999999.0R
        Me.Header3TextBox.MinValue = 0R
        Me.Header3TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Header3TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Header3TextBox.Name = "Header3TextBox"
        Me.Header3TextBox.OpenHelpUp = False
        Me.Header3TextBox.PinCode = False
        Me.Header3TextBox.Size = New System.Drawing.Size(344, 20)
        Me.Header3TextBox.TabIndex = 7
        Me.Header3TextBox.TableName = ""
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(381, 30)
        Me.TitleLabel.TabIndex = 403
        Me.TitleLabel.Text = "LABELS"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FileNameTextBox
        '
        Me.FileNameTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FileNameTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.FileNameTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FileNameTextBox.AllowHelp = False
        Me.FileNameTextBox.AllowsNegative = False
        Me.FileNameTextBox.AllowsSpaces = True
        Me.FileNameTextBox.AllowType = False
        Me.FileNameTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.FileNameTextBox.BackColor = System.Drawing.Color.White
        Me.FileNameTextBox.CharCase = True
        Me.FileNameTextBox.conStr = Nothing
        Me.FileNameTextBox.DecimalsPlaces = CType(0, Short)
        Me.FileNameTextBox.EnableHelpButton = False
        Me.FileNameTextBox.ForeColor = System.Drawing.Color.Black
        Me.FileNameTextBox.HasParentCntrl = True
        Me.FileNameTextBox.HelpFieldName = ""
        Me.FileNameTextBox.HelpImage = Nothing
        Me.FileNameTextBox.HelpKeyField = ""
        Me.FileNameTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.FileNameTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.FileNameTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FileNameTextBox.Location = New System.Drawing.Point(16, 74)
        Me.FileNameTextBox.MaxLength = 15
        Me.FileNameTextBox.MaxValue = 999999999999999.0R
        Me.FileNameTextBox.MinValue = 0R
        Me.FileNameTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.FileNameTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.FileNameTextBox.Name = "FileNameTextBox"
        Me.FileNameTextBox.OpenHelpUp = False
        Me.FileNameTextBox.PinCode = False
        Me.FileNameTextBox.Size = New System.Drawing.Size(124, 20)
        Me.FileNameTextBox.TabIndex = 8
        Me.FileNameTextBox.TableName = ""
        '
        'FileListCombo
        '
        Me.FileListCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileListCombo.FormattingEnabled = True
        Me.FileListCombo.Location = New System.Drawing.Point(308, 41)
        Me.FileListCombo.Name = "FileListCombo"
        Me.FileListCombo.Size = New System.Drawing.Size(249, 21)
        Me.FileListCombo.TabIndex = 1
        '
        'FileListLabel
        '
        Me.FileListLabel.AutoSize = True
        Me.FileListLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileListLabel.Location = New System.Drawing.Point(199, 47)
        Me.FileListLabel.Name = "FileListLabel"
        Me.FileListLabel.Size = New System.Drawing.Size(93, 15)
        Me.FileListLabel.TabIndex = 400
        Me.FileListLabel.Text = "Saved Formats :"
        '
        'SelectAllCheckBox
        '
        Me.SelectAllCheckBox.BackColor = System.Drawing.Color.White
        Me.SelectAllCheckBox.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SelectAllCheckBox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAllCheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SelectAllCheckBox.Location = New System.Drawing.Point(677, 216)
        Me.SelectAllCheckBox.Name = "SelectAllCheckBox"
        Me.SelectAllCheckBox.Size = New System.Drawing.Size(87, 65)
        Me.SelectAllCheckBox.TabIndex = 11
        Me.SelectAllCheckBox.Text = "ALL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "COLUMNS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.SelectAllCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SelectAllCheckBox.UseVisualStyleBackColor = False
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Snow
        Me.BackButton.Location = New System.Drawing.Point(19, 431)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(64, 56)
        Me.BackButton.TabIndex = 10
        Me.BackButton.Text = "BA&CK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F3]"
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.Honeydew
        Me.OkButton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Location = New System.Drawing.Point(677, 398)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(87, 89)
        Me.OkButton.TabIndex = 9
        Me.OkButton.Text = "&EXPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EXCEL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F2]"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'ColumnGrid
        '
        Me.ColumnGrid.AllowUserToAddRows = False
        Me.ColumnGrid.AllowUserToDeleteRows = False
        Me.ColumnGrid.AllowUserToResizeColumns = False
        Me.ColumnGrid.BackgroundColor = System.Drawing.Color.MintCream
        Me.ColumnGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ColumnGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.NameColumn, Me.WidthColumn, Me.PrintIndexColumn, Me.HeaderColumn})
        Me.ColumnGrid.Location = New System.Drawing.Point(113, 74)
        Me.ColumnGrid.Name = "ColumnGrid"
        Me.ColumnGrid.RowHeadersWidth = 10
        Me.ColumnGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ColumnGrid.Size = New System.Drawing.Size(552, 268)
        Me.ColumnGrid.TabIndex = 2
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = ""
        Me.SelectColumn.Name = "ColSel"
        Me.SelectColumn.Width = 30
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = "Column Name"
        Me.NameColumn.Name = "ColNm"
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NameColumn.Width = 250
        '
        'WidthColumn
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WidthColumn.DefaultCellStyle = DataGridViewCellStyle20
        Me.WidthColumn.HeaderText = "Width"
        Me.WidthColumn.Name = "ColWdth"
        Me.WidthColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WidthColumn.Visible = False
        Me.WidthColumn.Width = 80
        '
        'PrintIndexColumn
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.SlateBlue
        Me.PrintIndexColumn.DefaultCellStyle = DataGridViewCellStyle21
        Me.PrintIndexColumn.HeaderText = "Index"
        Me.PrintIndexColumn.Name = "ColPrnInd"
        Me.PrintIndexColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PrintIndexColumn.Width = 70
        '
        'HeaderColumn
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.LavenderBlush
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Purple
        Me.HeaderColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.HeaderColumn.HeaderText = "Report Printing Head"
        Me.HeaderColumn.Name = "ColHead"
        Me.HeaderColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HeaderColumn.Width = 180
        '
        'GridTitleLabel
        '
        Me.GridTitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GridTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridTitleLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridTitleLabel.ForeColor = System.Drawing.Color.Black
        Me.GridTitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.GridTitleLabel.Name = "GridTitleLabel"
        Me.GridTitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.GridTitleLabel.TabIndex = 404
        Me.GridTitleLabel.Text = "R E P O R T      C O L U M N      E X P O R T"
        Me.GridTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SavePanel
        '
        Me.SavePanel.BackColor = System.Drawing.Color.White
        Me.SavePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SavePanel.Controls.Add(Me.SaveFormatButton)
        Me.SavePanel.Controls.Add(Me.SavePanelTitle)
        Me.SavePanel.Controls.Add(Me.FileNameTextBox)
        Me.SavePanel.Location = New System.Drawing.Point(502, 350)
        Me.SavePanel.Name = "SavePanel"
        Me.SavePanel.Size = New System.Drawing.Size(163, 137)
        Me.SavePanel.TabIndex = 404
        '
        'SaveFormatButton
        '
        Me.SaveFormatButton.BackColor = System.Drawing.Color.MintCream
        Me.SaveFormatButton.Location = New System.Drawing.Point(45, 98)
        Me.SaveFormatButton.Name = "SaveFormatButton"
        Me.SaveFormatButton.Size = New System.Drawing.Size(75, 25)
        Me.SaveFormatButton.TabIndex = 404
        Me.SaveFormatButton.Text = "&ENTRY"
        Me.SaveFormatButton.UseMnemonic = False
        Me.SaveFormatButton.UseVisualStyleBackColor = False
        '
        'SavePanelTitle
        '
        Me.SavePanelTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SavePanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.SavePanelTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavePanelTitle.ForeColor = System.Drawing.Color.Black
        Me.SavePanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.SavePanelTitle.Name = "SavePanelTitle"
        Me.SavePanelTitle.Size = New System.Drawing.Size(161, 56)
        Me.SavePanelTitle.TabIndex = 403
        Me.SavePanelTitle.Text = "SAVE CURRENT FORMAT AS"
        Me.SavePanelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridButton
        '
        Me.GridButton.BackColor = System.Drawing.Color.White
        Me.GridButton.Location = New System.Drawing.Point(671, 74)
        Me.GridButton.Name = "GridButton"
        Me.GridButton.Size = New System.Drawing.Size(35, 25)
        Me.GridButton.TabIndex = 405
        Me.GridButton.Text = Global.Localization.StringTable.GetCachedText12834()
        Me.GridButton.UseMnemonic = False
        Me.GridButton.UseVisualStyleBackColor = False
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.White
        Me.NoteLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NoteLabel.Location = New System.Drawing.Point(674, 208)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(90, 73)
        Me.NoteLabel.TabIndex = 406
        '
        'PrintSetupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridButton)
        Me.Controls.Add(Me.GridTitleLabel)
        Me.Controls.Add(Me.SavePanel)
        Me.Controls.Add(Me.EntryPanel)
        Me.Controls.Add(Me.FileListCombo)
        Me.Controls.Add(Me.FileListLabel)
        Me.Controls.Add(Me.ColumnGrid)
        Me.Controls.Add(Me.SelectAllCheckBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.NoteLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "PrintSetupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        CType(Me.ColumnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SavePanel.ResumeLayout(False)
        Me.SavePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileListCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FileListLabel As System.Windows.Forms.Label
    Friend WithEvents Header3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FileNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Header2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SelectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Header1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ColumnGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EntryButton As System.Windows.Forms.Button
    Friend WithEvents EntryPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents GridTitleLabel As System.Windows.Forms.Label
    Friend WithEvents SavePanel As System.Windows.Forms.Panel
    Friend WithEvents SavePanelTitle As System.Windows.Forms.Label
    Friend WithEvents SaveFormatButton As System.Windows.Forms.Button
    Friend WithEvents GridButton As System.Windows.Forms.Button
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WidthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintIndexColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeaderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
