Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MailInfoForm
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.MacroButton = New System.Windows.Forms.Button()
        Me.ValueTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.KeyTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.FilterLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.QueryButton = New System.Windows.Forms.Button()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.ModifyButton = New System.Windows.Forms.Button()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.MailInfoGrid = New System.Windows.Forms.DataGridView()
        Me.InputPanel.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.MailInfoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(23, 13)
        Me.NameLabel.Name = "Label1"
        Me.NameLabel.Size = New System.Drawing.Size(37, 13)
        Me.NameLabel.TabIndex = 1
        Me.NameLabel.Text = "Name"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(104, 10)
        Me.ComboBox1.MaxLength = 50
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(415, 23)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 1
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Location = New System.Drawing.Point(23, 40)
        Me.CodeLabel.Name = "Label2"
        Me.CodeLabel.Size = New System.Drawing.Size(55, 13)
        Me.CodeLabel.TabIndex = 3
        Me.CodeLabel.Text = "Con Tuoi"
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSize = True
        Me.AddressLabel.Location = New System.Drawing.Point(23, 66)
        Me.AddressLabel.Name = "Label3"
        Me.AddressLabel.Size = New System.Drawing.Size(35, 13)
        Me.AddressLabel.TabIndex = 4
        Me.AddressLabel.Text = "Mo Ta"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Moccasin
        Me.CloseButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Location = New System.Drawing.Point(525, 110)
        Me.CloseButton.Name = "Button1"
        Me.CloseButton.Size = New System.Drawing.Size(60, 40)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'HelpButton
        '
        Me.HelpButton.BackColor = System.Drawing.Color.Gainsboro
        Me.HelpButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpButton.FlatAppearance.BorderSize = 0
        Me.HelpButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HelpButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HelpButton.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton.ForeColor = System.Drawing.Color.Red
        Me.HelpButton.Location = New System.Drawing.Point(767, 0)
        Me.HelpButton.Name = "Button6"
        Me.HelpButton.Size = New System.Drawing.Size(25, 25)
        Me.HelpButton.TabIndex = 42
        Me.HelpButton.Text = "X"
        Me.HelpButton.UseVisualStyleBackColor = False
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderLabel.Name = "Label4"
        Me.HeaderLabel.Size = New System.Drawing.Size(794, 27)
        Me.HeaderLabel.TabIndex = 4
        Me.HeaderLabel.Text = "Danh Sach Nguoi Quen"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OkButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Location = New System.Drawing.Point(661, 392)
        Me.OkButton.Name = "Button8"
        Me.OkButton.Size = New System.Drawing.Size(75, 97)
        Me.OkButton.TabIndex = 14
        Me.OkButton.Text = "Save"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'InputPanel
        '
        Me.InputPanel.BackColor = System.Drawing.Color.Snow
        Me.InputPanel.Controls.Add(Me.MacroButton)
        Me.InputPanel.Controls.Add(Me.ValueTextBox)
        Me.InputPanel.Controls.Add(Me.KeyTextBox)
        Me.InputPanel.Controls.Add(Me.ResetButton)
        Me.InputPanel.Controls.Add(Me.NameLabel)
        Me.InputPanel.Controls.Add(Me.ComboBox1)
        Me.InputPanel.Controls.Add(Me.CloseButton)
        Me.InputPanel.Controls.Add(Me.CodeLabel)
        Me.InputPanel.Controls.Add(Me.AddressLabel)
        Me.InputPanel.Location = New System.Drawing.Point(63, 326)
        Me.InputPanel.Name = "Panel2"
        Me.InputPanel.Size = New System.Drawing.Size(592, 163)
        Me.InputPanel.TabIndex = 15
        '
        'MacroButton
        '
        Me.MacroButton.BackColor = System.Drawing.Color.Moccasin
        Me.MacroButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MacroButton.Location = New System.Drawing.Point(525, 64)
        Me.MacroButton.Name = "Button5"
        Me.MacroButton.Size = New System.Drawing.Size(60, 40)
        Me.MacroButton.TabIndex = 6
        Me.MacroButton.Text = "Key in"
        Me.MacroButton.UseVisualStyleBackColor = False
        '
        'ValueTextBox
        '
        Me.ValueTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ValueTextBox.ActiveFont = New System.Drawing.Font("Courier New", 8.25!)
        Me.ValueTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ValueTextBox.AllowHelp = False
        Me.ValueTextBox.AllowsNegative = False
        Me.ValueTextBox.AllowsSpaces = True
        Me.ValueTextBox.AllowType = False
        Me.ValueTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.[Lower]
        Me.ValueTextBox.BackColor = System.Drawing.Color.White
        Me.ValueTextBox.CharCase = True
        Me.ValueTextBox.conStr = Nothing
        Me.ValueTextBox.DecimalsPlaces = CType(0, Short)
        Me.ValueTextBox.EnableHelpButton = False
        Me.ValueTextBox.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueTextBox.ForeColor = System.Drawing.Color.Black
        Me.ValueTextBox.HasParentCntrl = True
        Me.ValueTextBox.HelpFieldName = ""
        Me.ValueTextBox.HelpImage = Nothing
        Me.ValueTextBox.HelpKeyField = ""
        Me.ValueTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ValueTextBox.InActiveFont = New System.Drawing.Font("Courier New", 8.25!)
        Me.ValueTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ValueTextBox.Location = New System.Drawing.Point(104, 66)
        Me.ValueTextBox.MaxValue = 999999999999999.0R
        Me.ValueTextBox.MinValue = 0R
        Me.ValueTextBox.Multiline = True
        Me.ValueTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.ValueTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.ValueTextBox.Name = "TextBox2"
        Me.ValueTextBox.OpenHelpUp = False
        Me.ValueTextBox.PinCode = False
        Me.ValueTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ValueTextBox.Size = New System.Drawing.Size(415, 84)
        Me.ValueTextBox.TabIndex = 3
        Me.ValueTextBox.TableName = ""
        '
        'KeyTextBox
        '
        Me.KeyTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.KeyTextBox.ActiveFont = New System.Drawing.Font("Courier New", 8.25!)
        Me.KeyTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.KeyTextBox.AllowHelp = False
        Me.KeyTextBox.AllowsNegative = False
        Me.KeyTextBox.AllowsSpaces = True
        Me.KeyTextBox.AllowType = False
        Me.KeyTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.[Lower]
        Me.KeyTextBox.BackColor = System.Drawing.Color.White
        Me.KeyTextBox.CharCase = True
        Me.KeyTextBox.conStr = Nothing
        Me.KeyTextBox.DecimalsPlaces = CType(0, Short)
        Me.KeyTextBox.EnableHelpButton = False
        Me.KeyTextBox.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyTextBox.ForeColor = System.Drawing.Color.Black
        Me.KeyTextBox.HasParentCntrl = True
        Me.KeyTextBox.HelpFieldName = ""
        Me.KeyTextBox.HelpImage = Nothing
        Me.KeyTextBox.HelpKeyField = ""
        Me.KeyTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.KeyTextBox.InActiveFont = New System.Drawing.Font("Courier New", 8.25!)
        Me.KeyTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.KeyTextBox.Location = New System.Drawing.Point(104, 37)
        Me.KeyTextBox.MaxLength = 100
        Me.KeyTextBox.MaxValue = 999999999999999.0R
        Me.KeyTextBox.MinValue = 0R
        Me.KeyTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.KeyTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.KeyTextBox.Name = "TextBox1"
        Me.KeyTextBox.OpenHelpUp = False
        Me.KeyTextBox.PinCode = False
        Me.KeyTextBox.Size = New System.Drawing.Size(416, 21)
        Me.KeyTextBox.TabIndex = 2
        Me.KeyTextBox.TableName = ""
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(5, 110)
        Me.ResetButton.Name = "Button3"
        Me.ResetButton.Size = New System.Drawing.Size(60, 40)
        Me.ResetButton.TabIndex = 5
        Me.ResetButton.Text = "Thoat"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.FilterLabel)
        Me.ButtonPanel.Controls.Add(Me.SearchTextBox)
        Me.ButtonPanel.Controls.Add(Me.QueryButton)
        Me.ButtonPanel.Controls.Add(Me.RemoveButton)
        Me.ButtonPanel.Controls.Add(Me.ModifyButton)
        Me.ButtonPanel.Controls.Add(Me.NewButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(63, 275)
        Me.ButtonPanel.Name = "pnlBtn"
        Me.ButtonPanel.Size = New System.Drawing.Size(676, 46)
        Me.ButtonPanel.TabIndex = 141
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSize = True
        Me.FilterLabel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterLabel.Location = New System.Drawing.Point(2, 15)
        Me.FilterLabel.Name = "Label48"
        Me.FilterLabel.Size = New System.Drawing.Size(51, 13)
        Me.FilterLabel.TabIndex = 34
        Me.FilterLabel.Text = "Sort By:"
        '
        'SearchTextBox
        '
        Me.SearchTextBox.BackColor = System.Drawing.Color.LavenderBlush
        Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.Location = New System.Drawing.Point(64, 12)
        Me.SearchTextBox.Name = "txtSearch"
        Me.SearchTextBox.Size = New System.Drawing.Size(274, 20)
        Me.SearchTextBox.TabIndex = 33
        '
        'QueryButton
        '
        Me.QueryButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.QueryButton.FlatAppearance.BorderSize = 2
        Me.QueryButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QueryButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QueryButton.Location = New System.Drawing.Point(613, 2)
        Me.QueryButton.Name = "btnquery"
        Me.QueryButton.Size = New System.Drawing.Size(60, 40)
        Me.QueryButton.TabIndex = 3
        Me.QueryButton.Text = "Query"
        Me.QueryButton.UseVisualStyleBackColor = False
        '
        'RemoveButton
        '
        Me.RemoveButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RemoveButton.FlatAppearance.BorderSize = 2
        Me.RemoveButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RemoveButton.Location = New System.Drawing.Point(547, 2)
        Me.RemoveButton.Name = "btnRemove"
        Me.RemoveButton.Size = New System.Drawing.Size(60, 40)
        Me.RemoveButton.TabIndex = 2
        Me.RemoveButton.Text = "Remove"
        Me.RemoveButton.UseVisualStyleBackColor = False
        '
        'ModifyButton
        '
        Me.ModifyButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ModifyButton.FlatAppearance.BorderSize = 2
        Me.ModifyButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModifyButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ModifyButton.Location = New System.Drawing.Point(481, 2)
        Me.ModifyButton.Name = "btnModify"
        Me.ModifyButton.Size = New System.Drawing.Size(60, 40)
        Me.ModifyButton.TabIndex = 1
        Me.ModifyButton.Text = "Modify"
        Me.ModifyButton.UseVisualStyleBackColor = False
        '
        'NewButton
        '
        Me.NewButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NewButton.FlatAppearance.BorderSize = 2
        Me.NewButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NewButton.Location = New System.Drawing.Point(415, 2)
        Me.NewButton.Name = "btnNew"
        Me.NewButton.Size = New System.Drawing.Size(60, 40)
        Me.NewButton.TabIndex = 0
        Me.NewButton.Text = "New"
        Me.NewButton.UseVisualStyleBackColor = False
        '
        'MailInfoGrid
        '
        Me.MailInfoGrid.AllowUserToAddRows = False
        Me.MailInfoGrid.AllowUserToDeleteRows = False
        Me.MailInfoGrid.AllowUserToOrderColumns = True
        Me.MailInfoGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Linen
        Me.MailInfoGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.MailInfoGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.MailInfoGrid.ColumnHeadersHeight = 30
        Me.MailInfoGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.SeaShell
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MailInfoGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.MailInfoGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.MailInfoGrid.Location = New System.Drawing.Point(60, 34)
        Me.MailInfoGrid.MultiSelect = False
        Me.MailInfoGrid.Name = "DgMailInfo"
        Me.MailInfoGrid.RowHeadersVisible = False
        Me.MailInfoGrid.RowHeadersWidth = 10
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MailInfoGrid.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.MailInfoGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MailInfoGrid.RowTemplate.Height = 18
        Me.MailInfoGrid.Size = New System.Drawing.Size(679, 237)
        Me.MailInfoGrid.TabIndex = 142
        '
        'MailInfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 514)
        Me.ControlBox = False
        Me.Controls.Add(Me.MailInfoGrid)
        Me.Controls.Add(Me.HelpButton)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.InputPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "MailInfoForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        CType(Me.MailInfoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents FilterLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QueryButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents ModifyButton As System.Windows.Forms.Button
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents ValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents KeyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents MailInfoGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MacroButton As System.Windows.Forms.Button
End Class
End Namespace
