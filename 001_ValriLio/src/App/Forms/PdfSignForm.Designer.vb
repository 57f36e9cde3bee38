Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PdfSignForm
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
        Me.button5 = New System.Windows.Forms.Button()
        Me.CertSourcePanel = New System.Windows.Forms.Panel()
        Me.TokenRadio = New System.Windows.Forms.RadioButton()
        Me.PfxFileRadio = New System.Windows.Forms.RadioButton()
        Me.PageRangePanel = New System.Windows.Forms.Panel()
        Me.AllPagesRadio = New System.Windows.Forms.RadioButton()
        Me.SelectedPagesRadio = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtPageNo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PfxPanel = New System.Windows.Forms.Panel()
        Me.button2 = New System.Windows.Forms.Button()
        Me.certTextBox = New System.Windows.Forms.TextBox()
        Me.passwordBox = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.SigVisible = New System.Windows.Forms.CheckBox()
        Me.inputBox = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.button4 = New System.Windows.Forms.Button()
        Me.CertificateGrid = New System.Windows.Forms.DataGridView()
        Me.IssueToColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IssueByColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpiryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SignTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CertificateGridHeaderLabel = New System.Windows.Forms.Label()
        Me.button1 = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.outputBox = New System.Windows.Forms.TextBox()
        Me.lblTotPage = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PositionComboBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HorizontalOffsetBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.VerticalOffsetBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblx = New System.Windows.Forms.Label()
        Me.lbly = New System.Windows.Forms.Label()
        Me.PaperSizeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CustomSizePanel = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CustomHeightBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CustomWidthBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.OffsetPanel = New System.Windows.Forms.Panel()
        Me.CustomPositionPanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CustomYBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CustomXBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CertificateDetailPanel = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.TwoSignPanel = New System.Windows.Forms.Panel()
        Me.Sign2ExpireLabel = New System.Windows.Forms.Label()
        Me.Sign2PlaceCaptionLabel = New System.Windows.Forms.Label()
        Me.Sign1ExpireLabel = New System.Windows.Forms.Label()
        Me.ExpiryLabel = New System.Windows.Forms.Label()
        Me.Sign2TypeLabel = New System.Windows.Forms.Label()
        Me.Sign2LocationLabel = New System.Windows.Forms.Label()
        Me.Sign1TypeLabel = New System.Windows.Forms.Label()
        Me.Sign1LocationLabel = New System.Windows.Forms.Label()
        Me.Sign2NameLabel = New System.Windows.Forms.Label()
        Me.Sign1NameLabel = New System.Windows.Forms.Label()
        Me.Sign2Button = New System.Windows.Forms.Button()
        Me.Sign1Button = New System.Windows.Forms.Button()
        Me.SignerSectionLabel = New System.Windows.Forms.Label()
        Me.SignFieldCaption1 = New System.Windows.Forms.Label()
        Me.SignFieldCaption2 = New System.Windows.Forms.Label()
        Me.SignFieldCaption3 = New System.Windows.Forms.Label()
        Me.Sign2ExpireCaptionLabel = New System.Windows.Forms.Label()
        Me.Sign2LocationCaptionLabel = New System.Windows.Forms.Label()
        Me.Sign2TypeCaptionLabel = New System.Windows.Forms.Label()
        Me.DetailHeaderLabel = New System.Windows.Forms.Label()
        Me.Sign2CheckBox = New System.Windows.Forms.CheckBox()
        Me.Sign1CheckBox = New System.Windows.Forms.CheckBox()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.OptionPanel = New System.Windows.Forms.Panel()
        Me.OptionTitleLabel = New System.Windows.Forms.Label()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.OptionNoteLabel1 = New System.Windows.Forms.Label()
        Me.OptionNoteLabel2 = New System.Windows.Forms.Label()
        Me.DoubleSignRadio = New System.Windows.Forms.RadioButton()
        Me.StandardSignRadio = New System.Windows.Forms.RadioButton()
        Me.CertSourcePanel.SuspendLayout()
        Me.PageRangePanel.SuspendLayout()
        Me.PfxPanel.SuspendLayout()
        CType(Me.CertificateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomSizePanel.SuspendLayout()
        Me.OffsetPanel.SuspendLayout()
        Me.CustomPositionPanel.SuspendLayout()
        Me.CertificateDetailPanel.SuspendLayout()
        Me.TwoSignPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.OptionPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'button5
        '
        Me.button5.Location = New System.Drawing.Point(419, 65)
        Me.button5.Name = "button5"
        Me.button5.Size = New System.Drawing.Size(33, 20)
        Me.button5.TabIndex = 53
        Me.button5.Text = "..."
        Me.button5.UseVisualStyleBackColor = False
        '
        'CertSourcePanel
        '
        Me.CertSourcePanel.Controls.Add(Me.TokenRadio)
        Me.CertSourcePanel.Controls.Add(Me.PfxFileRadio)
        Me.CertSourcePanel.Location = New System.Drawing.Point(107, 29)
        Me.CertSourcePanel.Name = "CertSourcePanel"
        Me.CertSourcePanel.Size = New System.Drawing.Size(71, 56)
        Me.CertSourcePanel.TabIndex = 67
        '
        'TokenRadio
        '
        Me.TokenRadio.AutoSize = True
        Me.TokenRadio.Checked = True
        Me.TokenRadio.Location = New System.Drawing.Point(6, 7)
        Me.TokenRadio.Name = "TokenRadio"
        Me.TokenRadio.Size = New System.Drawing.Size(56, 17)
        Me.TokenRadio.TabIndex = 1
        Me.TokenRadio.TabStop = True
        Me.TokenRadio.Text = "Token"
        Me.TokenRadio.UseVisualStyleBackColor = True
        '
        'PfxFileRadio
        '
        Me.PfxFileRadio.AutoSize = True
        Me.PfxFileRadio.Location = New System.Drawing.Point(5, 32)
        Me.PfxFileRadio.Name = "PfxFileRadio"
        Me.PfxFileRadio.Size = New System.Drawing.Size(61, 17)
        Me.PfxFileRadio.TabIndex = 0
        Me.PfxFileRadio.Text = "PFX File"
        Me.PfxFileRadio.UseVisualStyleBackColor = True
        '
        'PageRangePanel
        '
        Me.PageRangePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PageRangePanel.Controls.Add(Me.AllPagesRadio)
        Me.PageRangePanel.Controls.Add(Me.SelectedPagesRadio)
        Me.PageRangePanel.Location = New System.Drawing.Point(349, 91)
        Me.PageRangePanel.Name = "PageRangePanel"
        Me.PageRangePanel.Size = New System.Drawing.Size(102, 50)
        Me.PageRangePanel.TabIndex = 69
        Me.PageRangePanel.Visible = False
        '
        'AllPagesRadio
        '
        Me.AllPagesRadio.AutoSize = True
        Me.AllPagesRadio.Location = New System.Drawing.Point(6, 4)
        Me.AllPagesRadio.Name = "AllPagesRadio"
        Me.AllPagesRadio.Size = New System.Drawing.Size(69, 17)
        Me.AllPagesRadio.TabIndex = 1
        Me.AllPagesRadio.Text = "All Pages"
        Me.AllPagesRadio.UseVisualStyleBackColor = True
        '
        'SelectedPagesRadio
        '
        Me.SelectedPagesRadio.AutoSize = True
        Me.SelectedPagesRadio.Checked = True
        Me.SelectedPagesRadio.Location = New System.Drawing.Point(6, 27)
        Me.SelectedPagesRadio.Name = "SelectedPagesRadio"
        Me.SelectedPagesRadio.Size = New System.Drawing.Size(95, 17)
        Me.SelectedPagesRadio.TabIndex = 0
        Me.SelectedPagesRadio.TabStop = True
        Me.SelectedPagesRadio.Text = "Selected Page"
        Me.SelectedPagesRadio.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 245)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(188, 24)
        Me.Button3.TabIndex = 59
        Me.Button3.Text = "Select Output Path"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtPageNo
        '
        Me.txtPageNo.Location = New System.Drawing.Point(484, 51)
        Me.txtPageNo.Name = "txtPageNo"
        Me.txtPageNo.Size = New System.Drawing.Size(40, 20)
        Me.txtPageNo.TabIndex = 58
        Me.txtPageNo.Text = "1"
        Me.txtPageNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(455, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 13)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "Signature Page No."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(51, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "Certificate"
        '
        'PfxPanel
        '
        Me.PfxPanel.Controls.Add(Me.button2)
        Me.PfxPanel.Controls.Add(Me.certTextBox)
        Me.PfxPanel.Controls.Add(Me.passwordBox)
        Me.PfxPanel.Controls.Add(Me.label1)
        Me.PfxPanel.Controls.Add(Me.label10)
        Me.PfxPanel.Enabled = False
        Me.PfxPanel.Location = New System.Drawing.Point(181, 29)
        Me.PfxPanel.Name = "PfxPanel"
        Me.PfxPanel.Size = New System.Drawing.Size(351, 56)
        Me.PfxPanel.TabIndex = 68
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(259, 4)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(35, 20)
        Me.button2.TabIndex = 22
        Me.button2.Text = "..."
        Me.button2.UseVisualStyleBackColor = True
        '
        'certTextBox
        '
        Me.certTextBox.Location = New System.Drawing.Point(57, 5)
        Me.certTextBox.Name = "certTextBox"
        Me.certTextBox.Size = New System.Drawing.Size(199, 20)
        Me.certTextBox.TabIndex = 21
        '
        'passwordBox
        '
        Me.passwordBox.Location = New System.Drawing.Point(57, 33)
        Me.passwordBox.Name = "passwordBox"
        Me.passwordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.passwordBox.Size = New System.Drawing.Size(199, 20)
        Me.passwordBox.TabIndex = 25
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(3, 11)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(54, 13)
        Me.label1.TabIndex = 24
        Me.label1.Text = "Certificate"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(3, 38)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(53, 13)
        Me.label10.TabIndex = 23
        Me.label10.Text = "Password"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(6, 69)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(38, 13)
        Me.label3.TabIndex = 55
        Me.label3.Text = "Reason"
        '
        'SigVisible
        '
        Me.SigVisible.AutoSize = True
        Me.SigVisible.Location = New System.Drawing.Point(9, 94)
        Me.SigVisible.Name = "SigVisible"
        Me.SigVisible.Size = New System.Drawing.Size(176, 17)
        Me.SigVisible.TabIndex = 61
        Me.SigVisible.Text = "Add Visible Signature Field in PDF"
        Me.SigVisible.UseVisualStyleBackColor = True
        '
        'inputBox
        '
        Me.inputBox.Location = New System.Drawing.Point(49, 34)
        Me.inputBox.Name = "inputBox"
        Me.inputBox.Size = New System.Drawing.Size(364, 20)
        Me.inputBox.TabIndex = 52
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(6, 38)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(41, 13)
        Me.label2.TabIndex = 56
        Me.label2.Text = "Source"
        '
        'button4
        '
        Me.button4.Location = New System.Drawing.Point(419, 34)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(33, 20)
        Me.button4.TabIndex = 54
        Me.button4.Text = "..."
        Me.button4.UseVisualStyleBackColor = False
        '
        'CertificateGrid
        '
        Me.CertificateGrid.AllowUserToAddRows = False
        Me.CertificateGrid.AllowUserToDeleteRows = False
        Me.CertificateGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CertificateGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CertificateGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IssueToColumn, Me.IssueByColumn, Me.ExpiryColumn, Me.SignTypeColumn})
        Me.CertificateGrid.Location = New System.Drawing.Point(2, 96)
        Me.CertificateGrid.Name = "CertificateGrid"
        Me.CertificateGrid.RowHeadersWidth = 20
        Me.CertificateGrid.Size = New System.Drawing.Size(556, 124)
        Me.CertificateGrid.TabIndex = 65
        '
        'IssueToColumn
        '
        Me.IssueToColumn.HeaderText = "Issued To"
        Me.IssueToColumn.Name = "IssueToColumn"
        Me.IssueToColumn.Width = 170
        '
        'IssueByColumn
        '
        Me.IssueByColumn.HeaderText = "Issued By"
        Me.IssueByColumn.Name = "IssueByColumn"
        Me.IssueByColumn.Width = 250
        '
        'ExpiryColumn
        '
        Me.ExpiryColumn.HeaderText = "Due On"
        Me.ExpiryColumn.Name = "ExpiryColumn"
        Me.ExpiryColumn.Width = 110
        '
        'SignTypeColumn
        '
        Me.SignTypeColumn.HeaderText = "Sign Type"
        Me.SignTypeColumn.Name = "SignTypeColumn"
        Me.SignTypeColumn.Visible = False
        '
        'CertificateGridHeaderLabel
        '
        Me.CertificateGridHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CertificateGridHeaderLabel.Location = New System.Drawing.Point(0, 3)
        Me.CertificateGridHeaderLabel.Name = "CertificateGridHeaderLabel"
        Me.CertificateGridHeaderLabel.Size = New System.Drawing.Size(559, 23)
        Me.CertificateGridHeaderLabel.TabIndex = 64
        Me.CertificateGridHeaderLabel.Text = "Personal Details Certificate"
        Me.CertificateGridHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'button1
        '
        Me.button1.BackColor = System.Drawing.Color.Honeydew
        Me.button1.Location = New System.Drawing.Point(455, 91)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(97, 50)
        Me.button1.TabIndex = 60
        Me.button1.Text = "Sign Document"
        Me.button1.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(563, 23)
        Me.TitleLabel.TabIndex = 63
        Me.TitleLabel.Text = "Document Signing"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'outputBox
        '
        Me.outputBox.Location = New System.Drawing.Point(49, 65)
        Me.outputBox.Name = "outputBox"
        Me.outputBox.Size = New System.Drawing.Size(364, 20)
        Me.outputBox.TabIndex = 57
        '
        'lblTotPage
        '
        Me.lblTotPage.Location = New System.Drawing.Point(455, 75)
        Me.lblTotPage.Name = "lblTotPage"
        Me.lblTotPage.Size = New System.Drawing.Size(97, 13)
        Me.lblTotPage.TabIndex = 72
        Me.lblTotPage.Text = "Total 0 Pages"
        Me.lblTotPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Signature By"
        '
        'PositionComboBox
        '
        Me.PositionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PositionComboBox.FormattingEnabled = True
        Me.PositionComboBox.Items.AddRange(New Object() {"Top Left", "Top Right", "Top Center", "Bottom Left", "Bottom Right", "Bottom Center", "Custom"})
        Me.PositionComboBox.Location = New System.Drawing.Point(89, 276)
        Me.PositionComboBox.Name = "PositionComboBox"
        Me.PositionComboBox.Size = New System.Drawing.Size(102, 21)
        Me.PositionComboBox.TabIndex = 74
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(164, 20)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "Position Custom Setting"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HorizontalOffsetBox
        '
        Me.HorizontalOffsetBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HorizontalOffsetBox.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalOffsetBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HorizontalOffsetBox.AllowHelp = False
        Me.HorizontalOffsetBox.AllowsNegative = False
        Me.HorizontalOffsetBox.AllowsSpaces = True
        Me.HorizontalOffsetBox.AllowType = False
        Me.HorizontalOffsetBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.HorizontalOffsetBox.BackColor = System.Drawing.Color.White
        Me.HorizontalOffsetBox.CharCase = True
        Me.HorizontalOffsetBox.conStr = Nothing
        Me.HorizontalOffsetBox.DecimalsPlaces = CType(3, Short)
        Me.HorizontalOffsetBox.EnableHelpButton = False
        Me.HorizontalOffsetBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalOffsetBox.ForeColor = System.Drawing.Color.Black
        Me.HorizontalOffsetBox.HasParentCntrl = True
        Me.HorizontalOffsetBox.HelpFieldName = ""
        Me.HorizontalOffsetBox.HelpImage = Nothing
        Me.HorizontalOffsetBox.HelpKeyField = ""
        Me.HorizontalOffsetBox.InActiveBackColor = System.Drawing.Color.White
        Me.HorizontalOffsetBox.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalOffsetBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HorizontalOffsetBox.Location = New System.Drawing.Point(32, 25)
        Me.HorizontalOffsetBox.MaxLength = 11
        Me.HorizontalOffsetBox.MaxValue = 999999999999999.0R
        Me.HorizontalOffsetBox.MinValue = 0.0R
        Me.HorizontalOffsetBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount_Flag
        Me.HorizontalOffsetBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Not_Phone
        Me.HorizontalOffsetBox.Name = "HorizontalOffsetBox"
        Me.HorizontalOffsetBox.OpenHelpUp = False
        Me.HorizontalOffsetBox.PinCode = False
        Me.HorizontalOffsetBox.Size = New System.Drawing.Size(37, 21)
        Me.HorizontalOffsetBox.TabIndex = 76
        Me.HorizontalOffsetBox.TableName = ""
        Me.HorizontalOffsetBox.Text = "0"
        Me.HorizontalOffsetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VerticalOffsetBox
        '
        Me.VerticalOffsetBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.VerticalOffsetBox.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerticalOffsetBox.ActiveForeColor = System.Drawing.Color.Black
        Me.VerticalOffsetBox.AllowHelp = False
        Me.VerticalOffsetBox.AllowsNegative = False
        Me.VerticalOffsetBox.AllowsSpaces = True
        Me.VerticalOffsetBox.AllowType = False
        Me.VerticalOffsetBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.VerticalOffsetBox.BackColor = System.Drawing.Color.White
        Me.VerticalOffsetBox.CharCase = True
        Me.VerticalOffsetBox.conStr = Nothing
        Me.VerticalOffsetBox.DecimalsPlaces = CType(3, Short)
        Me.VerticalOffsetBox.EnableHelpButton = False
        Me.VerticalOffsetBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerticalOffsetBox.ForeColor = System.Drawing.Color.Black
        Me.VerticalOffsetBox.HasParentCntrl = True
        Me.VerticalOffsetBox.HelpFieldName = ""
        Me.VerticalOffsetBox.HelpImage = Nothing
        Me.VerticalOffsetBox.HelpKeyField = ""
        Me.VerticalOffsetBox.InActiveBackColor = System.Drawing.Color.White
        Me.VerticalOffsetBox.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerticalOffsetBox.InActiveForeColor = System.Drawing.Color.Black
        Me.VerticalOffsetBox.Location = New System.Drawing.Point(122, 25)
        Me.VerticalOffsetBox.MaxLength = 11
        Me.VerticalOffsetBox.MaxValue = 999999999999999.0R
        Me.VerticalOffsetBox.MinValue = 0.0R
        Me.VerticalOffsetBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount_Flag
        Me.VerticalOffsetBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Not_Phone
        Me.VerticalOffsetBox.Name = "VerticalOffsetBox"
        Me.VerticalOffsetBox.OpenHelpUp = False
        Me.VerticalOffsetBox.PinCode = False
        Me.VerticalOffsetBox.Size = New System.Drawing.Size(37, 21)
        Me.VerticalOffsetBox.TabIndex = 77
        Me.VerticalOffsetBox.TableName = ""
        Me.VerticalOffsetBox.Text = "0"
        Me.VerticalOffsetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblx
        '
        Me.lblx.AutoSize = True
        Me.lblx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblx.Location = New System.Drawing.Point(5, 30)
        Me.lblx.Name = "lblx"
        Me.lblx.Size = New System.Drawing.Size(25, 13)
        Me.lblx.TabIndex = 78
        Me.lblx.Text = "CRC"
        '
        'lbly
        '
        Me.lbly.AutoSize = True
        Me.lbly.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbly.Location = New System.Drawing.Point(76, 30)
        Me.lbly.Name = "lbly"
        Me.lbly.Size = New System.Drawing.Size(40, 13)
        Me.lbly.TabIndex = 79
        Me.lbly.Text = "Height"
        '
        'PaperSizeComboBox
        '
        Me.PaperSizeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaperSizeComboBox.FormattingEnabled = True
        Me.PaperSizeComboBox.Items.AddRange(New Object() {"<--Select One-->", "A0 (33.125 x 46.75)In", "A1 (23.375 x 33.125)In", "A2 (16.5 x 23.375)In", "A3 (11.75 x 16.5)In", "7 x 9", "8 x 10", "<-Custom->", "A4 (8.5 x 11.7)In"})
        Me.PaperSizeComboBox.Location = New System.Drawing.Point(66, 118)
        Me.PaperSizeComboBox.Name = "PaperSizeComboBox"
        Me.PaperSizeComboBox.Size = New System.Drawing.Size(111, 21)
        Me.PaperSizeComboBox.TabIndex = 82
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 81
        Me.Label9.Text = "Paper Size"
        '
        'CustomSizePanel
        '
        Me.CustomSizePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CustomSizePanel.Controls.Add(Me.Label15)
        Me.CustomSizePanel.Controls.Add(Me.Label14)
        Me.CustomSizePanel.Controls.Add(Me.Label13)
        Me.CustomSizePanel.Controls.Add(Me.Label8)
        Me.CustomSizePanel.Controls.Add(Me.CustomHeightBox)
        Me.CustomSizePanel.Controls.Add(Me.CustomWidthBox)
        Me.CustomSizePanel.Enabled = False
        Me.CustomSizePanel.Location = New System.Drawing.Point(190, 91)
        Me.CustomSizePanel.Name = "CustomSizePanel"
        Me.CustomSizePanel.Size = New System.Drawing.Size(153, 50)
        Me.CustomSizePanel.TabIndex = 83
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(108, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 87
        Me.Label15.Text = "Inches"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(108, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 86
        Me.Label14.Text = "Inches"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 85
        Me.Label13.Text = "Height"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "Width"
        '
        'CustomHeightBox
        '
        Me.CustomHeightBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CustomHeightBox.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomHeightBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CustomHeightBox.AllowHelp = False
        Me.CustomHeightBox.AllowsNegative = False
        Me.CustomHeightBox.AllowsSpaces = True
        Me.CustomHeightBox.AllowType = False
        Me.CustomHeightBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.CustomHeightBox.BackColor = System.Drawing.Color.White
        Me.CustomHeightBox.CharCase = True
        Me.CustomHeightBox.conStr = Nothing
        Me.CustomHeightBox.DecimalsPlaces = CType(3, Short)
        Me.CustomHeightBox.EnableHelpButton = False
        Me.CustomHeightBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomHeightBox.ForeColor = System.Drawing.Color.Black
        Me.CustomHeightBox.HasParentCntrl = True
        Me.CustomHeightBox.HelpFieldName = ""
        Me.CustomHeightBox.HelpImage = Nothing
        Me.CustomHeightBox.HelpKeyField = ""
        Me.CustomHeightBox.InActiveBackColor = System.Drawing.Color.White
        Me.CustomHeightBox.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomHeightBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CustomHeightBox.Location = New System.Drawing.Point(47, 26)
        Me.CustomHeightBox.MaxLength = 11
        Me.CustomHeightBox.MaxValue = 999999999999999.0R
        Me.CustomHeightBox.MinValue = 0.0R
        Me.CustomHeightBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount_Flag
        Me.CustomHeightBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Not_Phone
        Me.CustomHeightBox.Name = "CustomHeightBox"
        Me.CustomHeightBox.OpenHelpUp = False
        Me.CustomHeightBox.PinCode = False
        Me.CustomHeightBox.Size = New System.Drawing.Size(60, 21)
        Me.CustomHeightBox.TabIndex = 79
        Me.CustomHeightBox.TableName = ""
        Me.CustomHeightBox.Text = "0"
        Me.CustomHeightBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CustomWidthBox
        '
        Me.CustomWidthBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CustomWidthBox.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomWidthBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CustomWidthBox.AllowHelp = False
        Me.CustomWidthBox.AllowsNegative = False
        Me.CustomWidthBox.AllowsSpaces = True
        Me.CustomWidthBox.AllowType = False
        Me.CustomWidthBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.CustomWidthBox.BackColor = System.Drawing.Color.White
        Me.CustomWidthBox.CharCase = True
        Me.CustomWidthBox.conStr = Nothing
        Me.CustomWidthBox.DecimalsPlaces = CType(3, Short)
        Me.CustomWidthBox.EnableHelpButton = False
        Me.CustomWidthBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomWidthBox.ForeColor = System.Drawing.Color.Black
        Me.CustomWidthBox.HasParentCntrl = True
        Me.CustomWidthBox.HelpFieldName = ""
        Me.CustomWidthBox.HelpImage = Nothing
        Me.CustomWidthBox.HelpKeyField = ""
        Me.CustomWidthBox.InActiveBackColor = System.Drawing.Color.White
        Me.CustomWidthBox.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomWidthBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CustomWidthBox.Location = New System.Drawing.Point(47, 2)
        Me.CustomWidthBox.MaxLength = 11
        Me.CustomWidthBox.MaxValue = 999999999999999.0R
        Me.CustomWidthBox.MinValue = 0.0R
        Me.CustomWidthBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount_Flag
        Me.CustomWidthBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Not_Phone
        Me.CustomWidthBox.Name = "CustomWidthBox"
        Me.CustomWidthBox.OpenHelpUp = False
        Me.CustomWidthBox.PinCode = False
        Me.CustomWidthBox.Size = New System.Drawing.Size(60, 21)
        Me.CustomWidthBox.TabIndex = 78
        Me.CustomWidthBox.TableName = ""
        Me.CustomWidthBox.Text = "0"
        Me.CustomWidthBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OffsetPanel
        '
        Me.OffsetPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OffsetPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OffsetPanel.Controls.Add(Me.HorizontalOffsetBox)
        Me.OffsetPanel.Controls.Add(Me.lblx)
        Me.OffsetPanel.Controls.Add(Me.VerticalOffsetBox)
        Me.OffsetPanel.Controls.Add(Me.lbly)
        Me.OffsetPanel.Controls.Add(Me.Label7)
        Me.OffsetPanel.Location = New System.Drawing.Point(393, 244)
        Me.OffsetPanel.Name = "OffsetPanel"
        Me.OffsetPanel.Size = New System.Drawing.Size(166, 52)
        Me.OffsetPanel.TabIndex = 84
        '
        'CustomPositionPanel
        '
        Me.CustomPositionPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPositionPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPositionPanel.Controls.Add(Me.Label16)
        Me.CustomPositionPanel.Controls.Add(Me.Label17)
        Me.CustomPositionPanel.Controls.Add(Me.Label18)
        Me.CustomPositionPanel.Controls.Add(Me.Label19)
        Me.CustomPositionPanel.Controls.Add(Me.CustomYBox)
        Me.CustomPositionPanel.Controls.Add(Me.CustomXBox)
        Me.CustomPositionPanel.Enabled = False
        Me.CustomPositionPanel.Location = New System.Drawing.Point(210, 244)
        Me.CustomPositionPanel.Name = "CustomPositionPanel"
        Me.CustomPositionPanel.Size = New System.Drawing.Size(166, 52)
        Me.CustomPositionPanel.TabIndex = 88
        Me.CustomPositionPanel.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(120, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "Inches"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(120, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 86
        Me.Label17.Text = "Inches"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 85
        Me.Label18.Text = "Height"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 13)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "CRC"
        '
        'CustomYBox
        '
        Me.CustomYBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CustomYBox.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomYBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CustomYBox.AllowHelp = False
        Me.CustomYBox.AllowsNegative = False
        Me.CustomYBox.AllowsSpaces = True
        Me.CustomYBox.AllowType = False
        Me.CustomYBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.CustomYBox.BackColor = System.Drawing.Color.White
        Me.CustomYBox.CharCase = True
        Me.CustomYBox.conStr = Nothing
        Me.CustomYBox.DecimalsPlaces = CType(3, Short)
        Me.CustomYBox.EnableHelpButton = False
        Me.CustomYBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomYBox.ForeColor = System.Drawing.Color.Black
        Me.CustomYBox.HasParentCntrl = True
        Me.CustomYBox.HelpFieldName = ""
        Me.CustomYBox.HelpImage = Nothing
        Me.CustomYBox.HelpKeyField = ""
        Me.CustomYBox.InActiveBackColor = System.Drawing.Color.White
        Me.CustomYBox.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomYBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CustomYBox.Location = New System.Drawing.Point(54, 27)
        Me.CustomYBox.MaxLength = 11
        Me.CustomYBox.MaxValue = 999999999999999.0R
        Me.CustomYBox.MinValue = 0.0R
        Me.CustomYBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount_Flag
        Me.CustomYBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Not_Phone
        Me.CustomYBox.Name = "CustomYBox"
        Me.CustomYBox.OpenHelpUp = False
        Me.CustomYBox.PinCode = False
        Me.CustomYBox.Size = New System.Drawing.Size(60, 21)
        Me.CustomYBox.TabIndex = 79
        Me.CustomYBox.TableName = ""
        Me.CustomYBox.Text = "0"
        Me.CustomYBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CustomXBox
        '
        Me.CustomXBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CustomXBox.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomXBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CustomXBox.AllowHelp = False
        Me.CustomXBox.AllowsNegative = False
        Me.CustomXBox.AllowsSpaces = True
        Me.CustomXBox.AllowType = False
        Me.CustomXBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.CustomXBox.BackColor = System.Drawing.Color.White
        Me.CustomXBox.CharCase = True
        Me.CustomXBox.conStr = Nothing
        Me.CustomXBox.DecimalsPlaces = CType(3, Short)
        Me.CustomXBox.EnableHelpButton = False
        Me.CustomXBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomXBox.ForeColor = System.Drawing.Color.Black
        Me.CustomXBox.HasParentCntrl = True
        Me.CustomXBox.HelpFieldName = ""
        Me.CustomXBox.HelpImage = Nothing
        Me.CustomXBox.HelpKeyField = ""
        Me.CustomXBox.InActiveBackColor = System.Drawing.Color.White
        Me.CustomXBox.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomXBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CustomXBox.Location = New System.Drawing.Point(54, 2)
        Me.CustomXBox.MaxLength = 11
        Me.CustomXBox.MaxValue = 999999999999999.0R
        Me.CustomXBox.MinValue = 0.0R
        Me.CustomXBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount_Flag
        Me.CustomXBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Not_Phone
        Me.CustomXBox.Name = "CustomXBox"
        Me.CustomXBox.OpenHelpUp = False
        Me.CustomXBox.PinCode = False
        Me.CustomXBox.Size = New System.Drawing.Size(60, 21)
        Me.CustomXBox.TabIndex = 78
        Me.CustomXBox.TableName = ""
        Me.CustomXBox.Text = "0"
        Me.CustomXBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CertificateDetailPanel
        '
        Me.CertificateDetailPanel.Controls.Add(Me.Label32)
        Me.CertificateDetailPanel.Controls.Add(Me.btnBack)
        Me.CertificateDetailPanel.Controls.Add(Me.CustomPositionPanel)
        Me.CertificateDetailPanel.Controls.Add(Me.OffsetPanel)
        Me.CertificateDetailPanel.Controls.Add(Me.PositionComboBox)
        Me.CertificateDetailPanel.Controls.Add(Me.Label6)
        Me.CertificateDetailPanel.Controls.Add(Me.CertSourcePanel)
        Me.CertificateDetailPanel.Controls.Add(Me.Button3)
        Me.CertificateDetailPanel.Controls.Add(Me.Label11)
        Me.CertificateDetailPanel.Controls.Add(Me.PfxPanel)
        Me.CertificateDetailPanel.Controls.Add(Me.CertificateGrid)
        Me.CertificateDetailPanel.Controls.Add(Me.CertificateGridHeaderLabel)
        Me.CertificateDetailPanel.Location = New System.Drawing.Point(13, 171)
        Me.CertificateDetailPanel.Name = "CertificateDetailPanel"
        Me.CertificateDetailPanel.Size = New System.Drawing.Size(565, 302)
        Me.CertificateDetailPanel.TabIndex = 89
        Me.CertificateDetailPanel.Visible = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(2, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(556, 15)
        Me.Label32.TabIndex = 89
        Me.Label32.Text = "            Two Sign -----------------------------------------------------------------------" & _
    "--------------------------------------------"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(505, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(48, 20)
        Me.btnBack.TabIndex = 84
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'TwoSignPanel
        '
        Me.TwoSignPanel.BackColor = System.Drawing.Color.White
        Me.TwoSignPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TwoSignPanel.Controls.Add(Me.Sign2ExpireLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2PlaceCaptionLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign1ExpireLabel)
        Me.TwoSignPanel.Controls.Add(Me.ExpiryLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2TypeLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2LocationLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign1TypeLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign1LocationLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2NameLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign1NameLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2Button)
        Me.TwoSignPanel.Controls.Add(Me.Sign1Button)
        Me.TwoSignPanel.Controls.Add(Me.SignerSectionLabel)
        Me.TwoSignPanel.Controls.Add(Me.SignFieldCaption1)
        Me.TwoSignPanel.Controls.Add(Me.SignFieldCaption2)
        Me.TwoSignPanel.Controls.Add(Me.SignFieldCaption3)
        Me.TwoSignPanel.Controls.Add(Me.Sign2ExpireCaptionLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2LocationCaptionLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2TypeCaptionLabel)
        Me.TwoSignPanel.Controls.Add(Me.DetailHeaderLabel)
        Me.TwoSignPanel.Controls.Add(Me.Sign2CheckBox)
        Me.TwoSignPanel.Controls.Add(Me.Sign1CheckBox)
        Me.TwoSignPanel.Location = New System.Drawing.Point(13, 171)
        Me.TwoSignPanel.Name = "TwoSignPanel"
        Me.TwoSignPanel.Size = New System.Drawing.Size(565, 302)
        Me.TwoSignPanel.TabIndex = 90
        Me.TwoSignPanel.Visible = False
        '
        'Sign2ExpireLabel
        '
        Me.Sign2ExpireLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign2ExpireLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2ExpireLabel.Location = New System.Drawing.Point(213, 262)
        Me.Sign2ExpireLabel.Name = "Sign2ExpireLabel"
        Me.Sign2ExpireLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign2ExpireLabel.TabIndex = 21
        Me.Sign2ExpireLabel.Text = "Click here to set visibility"
        Me.Sign2ExpireLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign2PlaceCaptionLabel
        '
        Me.Sign2PlaceCaptionLabel.AutoSize = True
        Me.Sign2PlaceCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2PlaceCaptionLabel.Location = New System.Drawing.Point(157, 264)
        Me.Sign2PlaceCaptionLabel.Name = "Sign2PlaceCaptionLabel"
        Me.Sign2PlaceCaptionLabel.Size = New System.Drawing.Size(41, 14)
        Me.Sign2PlaceCaptionLabel.TabIndex = 20
        Me.Sign2PlaceCaptionLabel.Text = "Status"
        '
        'Sign1ExpireLabel
        '
        Me.Sign1ExpireLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign1ExpireLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign1ExpireLabel.Location = New System.Drawing.Point(213, 117)
        Me.Sign1ExpireLabel.Name = "Sign1ExpireLabel"
        Me.Sign1ExpireLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign1ExpireLabel.TabIndex = 19
        Me.Sign1ExpireLabel.Text = "Click here to set visibility"
        Me.Sign1ExpireLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExpiryLabel
        '
        Me.ExpiryLabel.AutoSize = True
        Me.ExpiryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpiryLabel.Location = New System.Drawing.Point(158, 119)
        Me.ExpiryLabel.Name = "ExpiryLabel"
        Me.ExpiryLabel.Size = New System.Drawing.Size(41, 14)
        Me.ExpiryLabel.TabIndex = 18
        Me.ExpiryLabel.Text = "Status"
        '
        'Sign2TypeLabel
        '
        Me.Sign2TypeLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign2TypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2TypeLabel.Location = New System.Drawing.Point(213, 236)
        Me.Sign2TypeLabel.Name = "Sign2TypeLabel"
        Me.Sign2TypeLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign2TypeLabel.TabIndex = 17
        Me.Sign2TypeLabel.Text = "Click here to set visibility"
        Me.Sign2TypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign2LocationLabel
        '
        Me.Sign2LocationLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign2LocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2LocationLabel.Location = New System.Drawing.Point(213, 212)
        Me.Sign2LocationLabel.Name = "Sign2LocationLabel"
        Me.Sign2LocationLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign2LocationLabel.TabIndex = 16
        Me.Sign2LocationLabel.Text = "Click here to set visibility"
        Me.Sign2LocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign1TypeLabel
        '
        Me.Sign1TypeLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign1TypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign1TypeLabel.Location = New System.Drawing.Point(213, 92)
        Me.Sign1TypeLabel.Name = "Sign1TypeLabel"
        Me.Sign1TypeLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign1TypeLabel.TabIndex = 15
        Me.Sign1TypeLabel.Text = "Click here to set visibility"
        Me.Sign1TypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign1LocationLabel
        '
        Me.Sign1LocationLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign1LocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign1LocationLabel.Location = New System.Drawing.Point(213, 68)
        Me.Sign1LocationLabel.Name = "Sign1LocationLabel"
        Me.Sign1LocationLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign1LocationLabel.TabIndex = 14
        Me.Sign1LocationLabel.Text = "Click here to set visibility"
        Me.Sign1LocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign2NameLabel
        '
        Me.Sign2NameLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign2NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2NameLabel.Location = New System.Drawing.Point(213, 188)
        Me.Sign2NameLabel.Name = "Sign2NameLabel"
        Me.Sign2NameLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign2NameLabel.TabIndex = 13
        Me.Sign2NameLabel.Text = "Click here to set visibility"
        Me.Sign2NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign1NameLabel
        '
        Me.Sign1NameLabel.BackColor = System.Drawing.Color.Lavender
        Me.Sign1NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign1NameLabel.Location = New System.Drawing.Point(213, 44)
        Me.Sign1NameLabel.Name = "Sign1NameLabel"
        Me.Sign1NameLabel.Size = New System.Drawing.Size(329, 19)
        Me.Sign1NameLabel.TabIndex = 12
        Me.Sign1NameLabel.Text = "Click here to set visibility"
        Me.Sign1NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sign2Button
        '
        Me.Sign2Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2Button.Location = New System.Drawing.Point(25, 237)
        Me.Sign2Button.Name = "Sign2Button"
        Me.Sign2Button.Size = New System.Drawing.Size(95, 40)
        Me.Sign2Button.TabIndex = 11
        Me.Sign2Button.Text = "Signature Visibality"
        Me.Sign2Button.UseVisualStyleBackColor = False
        '
        'Sign1Button
        '
        Me.Sign1Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign1Button.Location = New System.Drawing.Point(25, 91)
        Me.Sign1Button.Name = "Sign1Button"
        Me.Sign1Button.Size = New System.Drawing.Size(95, 40)
        Me.Sign1Button.TabIndex = 10
        Me.Sign1Button.Text = "Signature Visibality"
        Me.Sign1Button.UseVisualStyleBackColor = False
        '
        'SignerSectionLabel
        '
        Me.SignerSectionLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SignerSectionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignerSectionLabel.Location = New System.Drawing.Point(-2, 151)
        Me.SignerSectionLabel.Name = "SignerSectionLabel"
        Me.SignerSectionLabel.Size = New System.Drawing.Size(566, 23)
        Me.SignerSectionLabel.TabIndex = 9
        Me.SignerSectionLabel.Text = "Click here to set visibility"
        Me.SignerSectionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SignFieldCaption1
        '
        Me.SignFieldCaption1.AutoSize = True
        Me.SignFieldCaption1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignFieldCaption1.Location = New System.Drawing.Point(158, 239)
        Me.SignFieldCaption1.Name = "SignFieldCaption1"
        Me.SignFieldCaption1.Size = New System.Drawing.Size(52, 14)
        Me.SignFieldCaption1.TabIndex = 8
        Me.SignFieldCaption1.Text = "Location"
        '
        'SignFieldCaption2
        '
        Me.SignFieldCaption2.AutoSize = True
        Me.SignFieldCaption2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignFieldCaption2.Location = New System.Drawing.Point(158, 215)
        Me.SignFieldCaption2.Name = "SignFieldCaption2"
        Me.SignFieldCaption2.Size = New System.Drawing.Size(48, 14)
        Me.SignFieldCaption2.TabIndex = 7
        Me.SignFieldCaption2.Text = "Expire On"
        '
        'SignFieldCaption3
        '
        Me.SignFieldCaption3.AutoSize = True
        Me.SignFieldCaption3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignFieldCaption3.Location = New System.Drawing.Point(158, 191)
        Me.SignFieldCaption3.Name = "SignFieldCaption3"
        Me.SignFieldCaption3.Size = New System.Drawing.Size(43, 14)
        Me.SignFieldCaption3.TabIndex = 6
        Me.SignFieldCaption3.Text = "Reason"
        '
        'Sign2ExpireCaptionLabel
        '
        Me.Sign2ExpireCaptionLabel.AutoSize = True
        Me.Sign2ExpireCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2ExpireCaptionLabel.Location = New System.Drawing.Point(158, 95)
        Me.Sign2ExpireCaptionLabel.Name = "Sign2ExpireCaptionLabel"
        Me.Sign2ExpireCaptionLabel.Size = New System.Drawing.Size(52, 14)
        Me.Sign2ExpireCaptionLabel.TabIndex = 5
        Me.Sign2ExpireCaptionLabel.Text = "Location"
        '
        'Sign2LocationCaptionLabel
        '
        Me.Sign2LocationCaptionLabel.AutoSize = True
        Me.Sign2LocationCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2LocationCaptionLabel.Location = New System.Drawing.Point(158, 71)
        Me.Sign2LocationCaptionLabel.Name = "Sign2LocationCaptionLabel"
        Me.Sign2LocationCaptionLabel.Size = New System.Drawing.Size(48, 14)
        Me.Sign2LocationCaptionLabel.TabIndex = 4
        Me.Sign2LocationCaptionLabel.Text = "Expire On"
        '
        'Sign2TypeCaptionLabel
        '
        Me.Sign2TypeCaptionLabel.AutoSize = True
        Me.Sign2TypeCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2TypeCaptionLabel.Location = New System.Drawing.Point(158, 47)
        Me.Sign2TypeCaptionLabel.Name = "Sign2TypeCaptionLabel"
        Me.Sign2TypeCaptionLabel.Size = New System.Drawing.Size(43, 14)
        Me.Sign2TypeCaptionLabel.TabIndex = 3
        Me.Sign2TypeCaptionLabel.Text = "Reason"
        '
        'DetailHeaderLabel
        '
        Me.DetailHeaderLabel.BackColor = System.Drawing.Color.Ivory
        Me.DetailHeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailHeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.DetailHeaderLabel.Name = "DetailHeaderLabel"
        Me.DetailHeaderLabel.Size = New System.Drawing.Size(563, 31)
        Me.DetailHeaderLabel.TabIndex = 2
        Me.DetailHeaderLabel.Text = Global.Localization.StringTable.DetailHeaderText()
        Me.DetailHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sign2CheckBox
        '
        Me.Sign2CheckBox.AutoSize = True
        Me.Sign2CheckBox.Checked = True
        Me.Sign2CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Sign2CheckBox.Enabled = False
        Me.Sign2CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign2CheckBox.Location = New System.Drawing.Point(25, 208)
        Me.Sign2CheckBox.Name = "Sign2CheckBox"
        Me.Sign2CheckBox.Size = New System.Drawing.Size(82, 18)
        Me.Sign2CheckBox.TabIndex = 1
        Me.Sign2CheckBox.Text = "Add Signature"
        Me.Sign2CheckBox.UseVisualStyleBackColor = True
        '
        'Sign1CheckBox
        '
        Me.Sign1CheckBox.AutoSize = True
        Me.Sign1CheckBox.Checked = True
        Me.Sign1CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Sign1CheckBox.Enabled = False
        Me.Sign1CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sign1CheckBox.Location = New System.Drawing.Point(25, 62)
        Me.Sign1CheckBox.Name = "Sign1CheckBox"
        Me.Sign1CheckBox.Size = New System.Drawing.Size(82, 18)
        Me.Sign1CheckBox.TabIndex = 0
        Me.Sign1CheckBox.Text = "Add Signature"
        Me.Sign1CheckBox.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.CustomSizePanel)
        Me.MainPanel.Controls.Add(Me.PaperSizeComboBox)
        Me.MainPanel.Controls.Add(Me.TitleLabel)
        Me.MainPanel.Controls.Add(Me.Label9)
        Me.MainPanel.Controls.Add(Me.lblTotPage)
        Me.MainPanel.Controls.Add(Me.button5)
        Me.MainPanel.Controls.Add(Me.txtPageNo)
        Me.MainPanel.Controls.Add(Me.Label12)
        Me.MainPanel.Controls.Add(Me.label3)
        Me.MainPanel.Controls.Add(Me.SigVisible)
        Me.MainPanel.Controls.Add(Me.inputBox)
        Me.MainPanel.Controls.Add(Me.label2)
        Me.MainPanel.Controls.Add(Me.button4)
        Me.MainPanel.Controls.Add(Me.button1)
        Me.MainPanel.Controls.Add(Me.outputBox)
        Me.MainPanel.Controls.Add(Me.PageRangePanel)
        Me.MainPanel.Location = New System.Drawing.Point(13, 11)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(565, 151)
        Me.MainPanel.TabIndex = 91
        Me.MainPanel.Visible = False
        '
        'OptionPanel
        '
        Me.OptionPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OptionPanel.Controls.Add(Me.OptionTitleLabel)
        Me.OptionPanel.Controls.Add(Me.ProceedButton)
        Me.OptionPanel.Controls.Add(Me.OptionNoteLabel1)
        Me.OptionPanel.Controls.Add(Me.OptionNoteLabel2)
        Me.OptionPanel.Controls.Add(Me.DoubleSignRadio)
        Me.OptionPanel.Controls.Add(Me.StandardSignRadio)
        Me.OptionPanel.Location = New System.Drawing.Point(4, 9)
        Me.OptionPanel.Name = "OptionPanel"
        Me.OptionPanel.Size = New System.Drawing.Size(581, 469)
        Me.OptionPanel.TabIndex = 92
        '
        'OptionTitleLabel
        '
        Me.OptionTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OptionTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.OptionTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionTitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.OptionTitleLabel.Name = "OptionTitleLabel"
        Me.OptionTitleLabel.Size = New System.Drawing.Size(579, 57)
        Me.OptionTitleLabel.TabIndex = 5
        Me.OptionTitleLabel.Text = "Select Sign Document Type"
        Me.OptionTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProceedButton
        '
        Me.ProceedButton.Location = New System.Drawing.Point(219, 300)
        Me.ProceedButton.Name = "ProceedButton"
        Me.ProceedButton.Size = New System.Drawing.Size(149, 49)
        Me.ProceedButton.TabIndex = 4
        Me.ProceedButton.Text = Global.Localization.StringTable.DecodedText3181()
        Me.ProceedButton.UseVisualStyleBackColor = True
        '
        'OptionNoteLabel1
        '
        Me.OptionNoteLabel1.AutoSize = True
        Me.OptionNoteLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionNoteLabel1.ForeColor = System.Drawing.Color.Teal
        Me.OptionNoteLabel1.Location = New System.Drawing.Point(139, 214)
        Me.OptionNoteLabel1.Name = "OptionNoteLabel1"
        Me.OptionNoteLabel1.Size = New System.Drawing.Size(294, 14)
        Me.OptionNoteLabel1.TabIndex = 3
        Me.OptionNoteLabel1.Text = "Maximum two signature will be added in the document (flexible)"
        '
        'OptionNoteLabel2
        '
        Me.OptionNoteLabel2.AutoSize = True
        Me.OptionNoteLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionNoteLabel2.ForeColor = System.Drawing.Color.Teal
        Me.OptionNoteLabel2.Location = New System.Drawing.Point(139, 138)
        Me.OptionNoteLabel2.Name = "OptionNoteLabel2"
        Me.OptionNoteLabel2.Size = New System.Drawing.Size(348, 14)
        Me.OptionNoteLabel2.TabIndex = 2
        Me.OptionNoteLabel2.Text = "only one signature will be added in the document (fixed in middle of the page)"
        '
        'DoubleSignRadio
        '
        Me.DoubleSignRadio.AutoSize = True
        Me.DoubleSignRadio.Location = New System.Drawing.Point(124, 185)
        Me.DoubleSignRadio.Name = "DoubleSignRadio"
        Me.DoubleSignRadio.Size = New System.Drawing.Size(135, 17)
        Me.DoubleSignRadio.TabIndex = 1
        Me.DoubleSignRadio.Text = "Double Signature Type"
        Me.DoubleSignRadio.UseVisualStyleBackColor = True
        '
        'StandardSignRadio
        '
        Me.StandardSignRadio.AutoSize = True
        Me.StandardSignRadio.Checked = True
        Me.StandardSignRadio.Location = New System.Drawing.Point(124, 111)
        Me.StandardSignRadio.Name = "StandardSignRadio"
        Me.StandardSignRadio.Size = New System.Drawing.Size(85, 17)
        Me.StandardSignRadio.TabIndex = 0
        Me.StandardSignRadio.TabStop = True
        Me.StandardSignRadio.Text = "Normal Signer"
        Me.StandardSignRadio.UseVisualStyleBackColor = True
        '
        'PdfSignForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 485)
        Me.Controls.Add(Me.TwoSignPanel)
        Me.Controls.Add(Me.CertificateDetailPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.OptionPanel)
        Me.Name = "PdfSignForm"
        Me.Text = "Form1"
        Me.CertSourcePanel.ResumeLayout(False)
        Me.CertSourcePanel.PerformLayout()
        Me.PageRangePanel.ResumeLayout(False)
        Me.PageRangePanel.PerformLayout()
        Me.PfxPanel.ResumeLayout(False)
        Me.PfxPanel.PerformLayout()
        CType(Me.CertificateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomSizePanel.ResumeLayout(False)
        Me.CustomSizePanel.PerformLayout()
        Me.OffsetPanel.ResumeLayout(False)
        Me.OffsetPanel.PerformLayout()
        Me.CustomPositionPanel.ResumeLayout(False)
        Me.CustomPositionPanel.PerformLayout()
        Me.CertificateDetailPanel.ResumeLayout(False)
        Me.CertificateDetailPanel.PerformLayout()
        Me.TwoSignPanel.ResumeLayout(False)
        Me.TwoSignPanel.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.OptionPanel.ResumeLayout(False)
        Me.OptionPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents button5 As System.Windows.Forms.Button
    Friend WithEvents CertSourcePanel As System.Windows.Forms.Panel
    Friend WithEvents TokenRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PfxFileRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PageRangePanel As System.Windows.Forms.Panel
    Friend WithEvents AllPagesRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SelectedPagesRadio As System.Windows.Forms.RadioButton
    Private WithEvents Button3 As System.Windows.Forms.Button
    Private WithEvents txtPageNo As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PfxPanel As System.Windows.Forms.Panel
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents certTextBox As System.Windows.Forms.TextBox
    Private WithEvents passwordBox As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents SigVisible As System.Windows.Forms.CheckBox
    Private WithEvents inputBox As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents button4 As System.Windows.Forms.Button
    Friend WithEvents CertificateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CertificateGridHeaderLabel As System.Windows.Forms.Label
    Private WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Private WithEvents outputBox As System.Windows.Forms.TextBox
    Friend WithEvents IssueToColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IssueByColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpiryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SignTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lblTotPage As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PositionComboBox As System.Windows.Forms.ComboBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HorizontalOffsetBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents VerticalOffsetBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Private WithEvents lblx As System.Windows.Forms.Label
    Private WithEvents lbly As System.Windows.Forms.Label
    Friend WithEvents PaperSizeComboBox As System.Windows.Forms.ComboBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CustomSizePanel As System.Windows.Forms.Panel
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CustomHeightBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CustomWidthBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OffsetPanel As System.Windows.Forms.Panel
    Friend WithEvents CustomPositionPanel As System.Windows.Forms.Panel
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CustomYBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CustomXBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CertificateDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents TwoSignPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Sign1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Sign2ExpireCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2LocationCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2TypeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents Sign2Button As System.Windows.Forms.Button
    Friend WithEvents Sign1Button As System.Windows.Forms.Button
    Friend WithEvents SignerSectionLabel As System.Windows.Forms.Label
    Friend WithEvents SignFieldCaption1 As System.Windows.Forms.Label
    Friend WithEvents SignFieldCaption2 As System.Windows.Forms.Label
    Friend WithEvents SignFieldCaption3 As System.Windows.Forms.Label
    Friend WithEvents Sign1NameLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2TypeLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2LocationLabel As System.Windows.Forms.Label
    Friend WithEvents Sign1TypeLabel As System.Windows.Forms.Label
    Friend WithEvents Sign1LocationLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2NameLabel As System.Windows.Forms.Label
    Private WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Sign2ExpireLabel As System.Windows.Forms.Label
    Friend WithEvents Sign2PlaceCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents Sign1ExpireLabel As System.Windows.Forms.Label
    Friend WithEvents ExpiryLabel As System.Windows.Forms.Label
    Friend WithEvents OptionPanel As System.Windows.Forms.Panel
    Friend WithEvents OptionTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ProceedButton As System.Windows.Forms.Button
    Friend WithEvents OptionNoteLabel1 As System.Windows.Forms.Label
    Friend WithEvents OptionNoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents DoubleSignRadio As System.Windows.Forms.RadioButton
    Friend WithEvents StandardSignRadio As System.Windows.Forms.RadioButton
    Private WithEvents Label32 As System.Windows.Forms.Label


End Class
End Namespace
