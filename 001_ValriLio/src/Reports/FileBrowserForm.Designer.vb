Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileBrowserForm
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileBrowserForm))
        Me.FileGrid = New System.Windows.Forms.DataGridView()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.PathBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.TypeCombo = New System.Windows.Forms.ComboBox()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.RemoveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ViewButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileGrid
        '
        Me.FileGrid.AllowUserToAddRows = False
        Me.FileGrid.AllowUserToDeleteRows = False
        Me.FileGrid.AllowUserToOrderColumns = True
        Me.FileGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.FileGrid.ColumnHeadersHeight = 20
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(254, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FileGrid.DefaultCellStyle = DataGridViewCellStyle22
        Me.FileGrid.Location = New System.Drawing.Point(7, 103)
        Me.FileGrid.MultiSelect = False
        Me.FileGrid.Name = "FileGrid"
        Me.FileGrid.ReadOnly = True
        Me.FileGrid.RowHeadersWidth = 20
        Me.FileGrid.Size = New System.Drawing.Size(779, 355)
        Me.FileGrid.TabIndex = 4
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(1, 1)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(794, 27)
        Me.TitleLabel.TabIndex = 53
        Me.TitleLabel.Text = "file viewer"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonPanel
        '
        Me.ButtonPanel.BackColor = System.Drawing.Color.White
        Me.ButtonPanel.Controls.Add(Me.PathLabel)
        Me.ButtonPanel.Controls.Add(Me.PathBox)
        Me.ButtonPanel.Controls.Add(Me.SelectButton)
        Me.ButtonPanel.Controls.Add(Me.HintLabel)
        Me.ButtonPanel.Controls.Add(Me.TypeCombo)
        Me.ButtonPanel.Controls.Add(Me.CloseButton)
        Me.ButtonPanel.Controls.Add(Me.FileGrid)
        Me.ButtonPanel.Controls.Add(Me.SearchBox)
        Me.ButtonPanel.Controls.Add(Me.SearchLabel)
        Me.ButtonPanel.Controls.Add(Me.RemoveButton)
        Me.ButtonPanel.Controls.Add(Me.ViewButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 29)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(794, 486)
        Me.ButtonPanel.TabIndex = 51
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.Location = New System.Drawing.Point(12, 58)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(153, 15)
        Me.PathLabel.TabIndex = 63
        Me.PathLabel.Text = "Select required Location:"
        '
        'PathBox
        '
        Me.PathBox.ActiveBackColor = System.Drawing.Color.Yellow
        Me.PathBox.ActiveFont = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PathBox.ActiveForeColor = System.Drawing.Color.Red
        Me.PathBox.AllowHelp = False
        Me.PathBox.AllowsNegative = False
        Me.PathBox.AllowsSpaces = True
        Me.PathBox.AllowType = False
        Me.PathBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsertType
        Me.PathBox.BackColor = System.Drawing.Color.White
        Me.PathBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PathBox.CharCase = False
        Me.PathBox.conStr = Nothing
        Me.PathBox.DecimalsPlaces = CType(0, Short)
        Me.PathBox.Enabled = False
        Me.PathBox.EnableHelpButton = False
        Me.PathBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathBox.ForeColor = System.Drawing.Color.Black
        Me.PathBox.HasParentCntrl = True
        Me.PathBox.HelpFieldName = ""
        Me.PathBox.HelpImage = Nothing
        Me.PathBox.HelpKeyField = ""
        Me.PathBox.InActiveBackColor = System.Drawing.Color.White
        Me.PathBox.InActiveFont = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PathBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PathBox.Location = New System.Drawing.Point(13, 24)
        Me.PathBox.MaxValue = 999999999999999.0R
        Me.PathBox.MinValue = 0R
        Me.PathBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CDateFormatDD_MM_YYYY
        Me.PathBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.StringFormatedPhoneNumber
        Me.PathBox.Name = "PathBox"
        Me.PathBox.OpenHelpUp = False
        Me.PathBox.PinCode = False
        Me.PathBox.Size = New System.Drawing.Size(728, 21)
        Me.PathBox.TabIndex = 60
        Me.PathBox.TableName = ""
        '
        'SelectButton
        '
        Me.SelectButton.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectButton.Location = New System.Drawing.Point(745, 19)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(39, 29)
        Me.SelectButton.TabIndex = 61
        Me.SelectButton.Text = "...."
        Me.SelectButton.UseCompatibleTextRendering = True
        Me.SelectButton.UseVisualStyleBackColor = False
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.Location = New System.Drawing.Point(9, 6)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(203, 15)
        Me.HintLabel.TabIndex = 62
        Me.HintLabel.Text = "Select required File extension:"
        '
        'TypeCombo
        '
        Me.TypeCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TypeCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TypeCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Items.AddRange(New Object() {Global.Localization.StringTable.LookupString15202(), Global.Localization.StringTable.StringAt12558(), Global.Localization.StringTable.LookupString15203()})
        Me.TypeCombo.Location = New System.Drawing.Point(171, 55)
        Me.TypeCombo.MaxLength = 25
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.Size = New System.Drawing.Size(92, 21)
        Me.TypeCombo.TabIndex = 0
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CloseButton.FlatAppearance.BorderSize = 2
        Me.CloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.Black
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.ImageKey = "user-undo.ico"
        Me.CloseButton.Location = New System.Drawing.Point(735, 57)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(52, 43)
        Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleOf_Gmail
        Me.CloseButton.TabIndex = 58
        Me.CloseButton.Text = "close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SearchBox
        '
        Me.SearchBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBox.ForeColor = System.Drawing.Color.Blue
        Me.SearchBox.Location = New System.Drawing.Point(73, 461)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(713, 21)
        Me.SearchBox.TabIndex = 5
        Me.SearchBox.TabStop = False
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(10, 466)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(49, 14)
        Me.SearchLabel.TabIndex = 30
        Me.SearchLabel.Text = "Search :"
        '
        'RemoveButton
        '
        Me.RemoveButton.BackColor = System.Drawing.Color.White
        Me.RemoveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RemoveButton.FlatAppearance.BorderSize = 2
        Me.RemoveButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveButton.ForeColor = System.Drawing.Color.Black
        Me.RemoveButton.ImageKey = "user-undo.ico"
        Me.RemoveButton.Location = New System.Drawing.Point(633, 57)
        Me.RemoveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(94, 43)
        Me.RemoveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleOf_Gmail
        Me.RemoveButton.TabIndex = 3
        Me.RemoveButton.Text = "remove file"
        Me.RemoveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.RemoveButton.UseVisualStyleBackColor = False
        '
        'ViewButton
        '
        Me.ViewButton.BackColor = System.Drawing.Color.White
        Me.ViewButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ViewButton.FlatAppearance.BorderSize = 2
        Me.ViewButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewButton.ForeColor = System.Drawing.Color.Maroon
        Me.ViewButton.ImageKey = "user-undo.ico"
        Me.ViewButton.Location = New System.Drawing.Point(541, 57)
        Me.ViewButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ViewButton.Name = "ViewButton"
        Me.ViewButton.Size = New System.Drawing.Size(83, 43)
        Me.ViewButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleOf_Gmail
        Me.ViewButton.TabIndex = 1
        Me.ViewButton.Text = "view file"
        Me.ViewButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ViewButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(767, 2)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleOf_Gmail
        Me.ExitButton.TabIndex = 55
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "X"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'FileBrowserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ButtonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FileBrowserForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FileGrid As DataGridView
    Friend WithEvents TitleLabel As Label
    Friend WithEvents ButtonPanel As Panel
    Friend WithEvents CloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SearchBox As TextBox
    Friend WithEvents SearchLabel As Label
    Friend WithEvents RemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ViewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TypeCombo As ComboBox
    Friend WithEvents PathBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SelectButton As Button
    Friend WithEvents HintLabel As Label
    Friend WithEvents FolderDialog As FolderBrowserDialog
    Friend WithEvents PathLabel As Label
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
