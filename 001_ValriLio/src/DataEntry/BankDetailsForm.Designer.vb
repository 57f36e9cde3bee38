Imports Localization

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankDetailsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankDetailsForm))
        Me.BankPanel = New System.Windows.Forms.Panel()
        Me.SecondPanel = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.EmailTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ContactPersonTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MobileTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SrNoTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SubmitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PathTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.GstinTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BankTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AmountTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RefNoTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PayDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ReceiptButton = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.AttachButton = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TransactionTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.WaitLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StylishButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.AuBankLabel = New System.Windows.Forms.Label()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.PrintDetailButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FirstButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CrossLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.RenewalButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.BankPanel.SuspendLayout()
        Me.SecondPanel.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BankPanel
        '
        Me.BankPanel.BackColor = System.Drawing.Color.LightGray
        Me.BankPanel.Controls.Add(Me.SecondPanel)
        Me.BankPanel.Controls.Add(Me.Label4)
        Me.BankPanel.Controls.Add(Me.StylishButton1)
        Me.BankPanel.Controls.Add(Me.AuBankLabel)
        Me.BankPanel.Controls.Add(Me.PictureBox)
        Me.BankPanel.Controls.Add(Me.PrintDetailButton)
        Me.BankPanel.Controls.Add(Me.FirstButton)
        Me.BankPanel.Controls.Add(Me.CrossLabel)
        Me.BankPanel.Controls.Add(Me.TitleLabel)
        Me.BankPanel.Controls.Add(Me.Label3)
        Me.BankPanel.Controls.Add(Me.Label95)
        Me.BankPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BankPanel.Location = New System.Drawing.Point(344, 0)
        Me.BankPanel.Name = "BankPanel"
        Me.BankPanel.Size = New System.Drawing.Size(344, 426)
        Me.BankPanel.TabIndex = 601
        '
        'SecondPanel
        '
        Me.SecondPanel.BackColor = System.Drawing.Color.White
        Me.SecondPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondPanel.Controls.Add(Me.Label102)
        Me.SecondPanel.Controls.Add(Me.EmailLabel)
        Me.SecondPanel.Controls.Add(Me.EmailTextBox)
        Me.SecondPanel.Controls.Add(Me.Label2)
        Me.SecondPanel.Controls.Add(Me.ExitButton)
        Me.SecondPanel.Controls.Add(Me.ContactPersonTextBox)
        Me.SecondPanel.Controls.Add(Me.Label9)
        Me.SecondPanel.Controls.Add(Me.MobileTextBox)
        Me.SecondPanel.Controls.Add(Me.Label29)
        Me.SecondPanel.Controls.Add(Me.SrNoTextBox)
        Me.SecondPanel.Controls.Add(Me.Label1)
        Me.SecondPanel.Controls.Add(Me.SubmitButton)
        Me.SecondPanel.Controls.Add(Me.PathTextBox)
        Me.SecondPanel.Controls.Add(Me.GstinTextBox)
        Me.SecondPanel.Controls.Add(Me.BankTextBox)
        Me.SecondPanel.Controls.Add(Me.AmountTextBox)
        Me.SecondPanel.Controls.Add(Me.RefNoTextBox)
        Me.SecondPanel.Controls.Add(Me.PayDatePicker)
        Me.SecondPanel.Controls.Add(Me.Label19)
        Me.SecondPanel.Controls.Add(Me.ReceiptButton)
        Me.SecondPanel.Controls.Add(Me.Label15)
        Me.SecondPanel.Controls.Add(Me.AttachButton)
        Me.SecondPanel.Controls.Add(Me.Label25)
        Me.SecondPanel.Controls.Add(Me.Label16)
        Me.SecondPanel.Controls.Add(Me.TransactionTypeComboBox)
        Me.SecondPanel.Controls.Add(Me.Label28)
        Me.SecondPanel.Controls.Add(Me.Label17)
        Me.SecondPanel.Controls.Add(Me.Label5)
        Me.SecondPanel.Controls.Add(Me.Label6)
        Me.SecondPanel.Controls.Add(Me.WaitLabel)
        Me.SecondPanel.Location = New System.Drawing.Point(17, 17)
        Me.SecondPanel.Name = "SecondPanel"
        Me.SecondPanel.Size = New System.Drawing.Size(313, 397)
        Me.SecondPanel.TabIndex = 603
        Me.SecondPanel.Visible = False
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.White
        Me.Label102.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label102.Font = New System.Drawing.Font("Calibri", 7.0!)
        Me.Label102.ForeColor = System.Drawing.Color.Navy
        Me.Label102.Location = New System.Drawing.Point(1, 204)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(311, 13)
        Me.Label102.TabIndex = 671
        Me.Label102.Text = "LEAVE THE BLANK FIELD EMPTY (DON'T TYPE ANY THING AND OK)"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label102.UseMnemonic = False
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailLabel.Location = New System.Drawing.Point(22, 311)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(37, 15)
        Me.EmailLabel.TabIndex = 669
        Me.EmailLabel.Text = "Path : "
        '
        'EmailTextBox
        '
        Me.EmailTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.EmailTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.EmailTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.EmailTextBox.AllowHelp = False
        Me.EmailTextBox.AllowsNegative = False
        Me.EmailTextBox.AllowsSpaces = True
        Me.EmailTextBox.AllowType = False
        Me.EmailTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.EmailTextBox.CharCase = True
        Me.EmailTextBox.conStr = Nothing
        Me.EmailTextBox.DecimalsPlaces = CType(0, Short)
        Me.EmailTextBox.EnableHelpButton = False
        Me.EmailTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailTextBox.ForeColor = System.Drawing.Color.Black
        Me.EmailTextBox.HasParentCntrl = True
        Me.EmailTextBox.HelpFieldName = ""
        Me.EmailTextBox.HelpImage = Nothing
        Me.EmailTextBox.HelpKeyField = ""
        Me.EmailTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.EmailTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.EmailTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.EmailTextBox.Location = New System.Drawing.Point(114, 308)
        Me.EmailTextBox.MaxLength = 100
        Me.EmailTextBox.MaxValue = 999999999999999.0R
        Me.EmailTextBox.MinValue = 0R
        Me.EmailTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Custom
        Me.EmailTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.OpenHelpUp = False
        Me.EmailTextBox.PinCode = False
        Me.EmailTextBox.Size = New System.Drawing.Size(180, 21)
        Me.EmailTextBox.TabIndex = 11
        Me.EmailTextBox.TableName = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 378)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 15)
        Me.Label2.TabIndex = 667
        Me.Label2.Text = "Document Name Should be unique, otherwise don't Attach. "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.MistyRose
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(282, 2)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(26, 23)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White_Red
        Me.ExitButton.TabIndex = 666
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "X"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'ContactPersonTextBox
        '
        Me.ContactPersonTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ContactPersonTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.ContactPersonTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ContactPersonTextBox.AllowHelp = False
        Me.ContactPersonTextBox.AllowsNegative = False
        Me.ContactPersonTextBox.AllowsSpaces = True
        Me.ContactPersonTextBox.AllowType = False
        Me.ContactPersonTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.ContactPersonTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ContactPersonTextBox.CharCase = False
        Me.ContactPersonTextBox.conStr = Nothing
        Me.ContactPersonTextBox.DecimalsPlaces = CType(0, Short)
        Me.ContactPersonTextBox.EnableHelpButton = False
        Me.ContactPersonTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactPersonTextBox.ForeColor = System.Drawing.Color.Black
        Me.ContactPersonTextBox.HasParentCntrl = True
        Me.ContactPersonTextBox.HelpFieldName = ""
        Me.ContactPersonTextBox.HelpImage = Nothing
        Me.ContactPersonTextBox.HelpKeyField = ""
        Me.ContactPersonTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ContactPersonTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.ContactPersonTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ContactPersonTextBox.Location = New System.Drawing.Point(114, 259)
        Me.ContactPersonTextBox.MaxLength = 50
        Me.ContactPersonTextBox.MaxValue = 999999999999999.0R
        Me.ContactPersonTextBox.MinValue = 0R
        Me.ContactPersonTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.ContactPersonTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.ContactPersonTextBox.Name = "ContactPersonTextBox"
        Me.ContactPersonTextBox.OpenHelpUp = False
        Me.ContactPersonTextBox.PinCode = False
        Me.ContactPersonTextBox.Size = New System.Drawing.Size(180, 21)
        Me.ContactPersonTextBox.TabIndex = 9
        Me.ContactPersonTextBox.TableName = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(22, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 15)
        Me.Label9.TabIndex = 665
        Me.Label9.Text = "Bank Name : "
        '
        'MobileTextBox
        '
        Me.MobileTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MobileTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.MobileTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.MobileTextBox.AllowHelp = False
        Me.MobileTextBox.AllowsNegative = False
        Me.MobileTextBox.AllowsSpaces = True
        Me.MobileTextBox.AllowType = False
        Me.MobileTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.MobileTextBox.CharCase = True
        Me.MobileTextBox.conStr = Nothing
        Me.MobileTextBox.DecimalsPlaces = CType(0, Short)
        Me.MobileTextBox.EnableHelpButton = False
        Me.MobileTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileTextBox.ForeColor = System.Drawing.Color.Black
        Me.MobileTextBox.HasParentCntrl = True
        Me.MobileTextBox.HelpFieldName = ""
        Me.MobileTextBox.HelpImage = Nothing
        Me.MobileTextBox.HelpKeyField = ""
        Me.MobileTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.MobileTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.MobileTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.MobileTextBox.Location = New System.Drawing.Point(114, 284)
        Me.MobileTextBox.MaxLength = 10
        Me.MobileTextBox.MaxValue = 999999999999999.0R
        Me.MobileTextBox.MinValue = 0R
        Me.MobileTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.MobileTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.MobileTextBox.Name = "MobileTextBox"
        Me.MobileTextBox.OpenHelpUp = False
        Me.MobileTextBox.PinCode = False
        Me.MobileTextBox.Size = New System.Drawing.Size(180, 21)
        Me.MobileTextBox.TabIndex = 10
        Me.MobileTextBox.TableName = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(22, 284)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 15)
        Me.Label29.TabIndex = 664
        Me.Label29.Text = StringTable.StringAt6457()
        '
        'SrNoTextBox
        '
        Me.SrNoTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SrNoTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.SrNoTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SrNoTextBox.AllowHelp = False
        Me.SrNoTextBox.AllowsNegative = False
        Me.SrNoTextBox.AllowsSpaces = True
        Me.SrNoTextBox.AllowType = False
        Me.SrNoTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SrNoTextBox.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.SrNoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SrNoTextBox.CharCase = False
        Me.SrNoTextBox.conStr = Nothing
        Me.SrNoTextBox.DecimalsPlaces = CType(0, Short)
        Me.SrNoTextBox.Enabled = False
        Me.SrNoTextBox.EnableHelpButton = False
        Me.SrNoTextBox.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SrNoTextBox.ForeColor = System.Drawing.Color.Black
        Me.SrNoTextBox.HasParentCntrl = True
        Me.SrNoTextBox.HelpFieldName = ""
        Me.SrNoTextBox.HelpImage = Nothing
        Me.SrNoTextBox.HelpKeyField = ""
        Me.SrNoTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SrNoTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.SrNoTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SrNoTextBox.Location = New System.Drawing.Point(114, 28)
        Me.SrNoTextBox.MaxLength = 50
        Me.SrNoTextBox.MaxValue = 999999999999999.0R
        Me.SrNoTextBox.MinValue = 0R
        Me.SrNoTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.SrNoTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.SrNoTextBox.Name = "SrNoTextBox"
        Me.SrNoTextBox.OpenHelpUp = False
        Me.SrNoTextBox.PinCode = False
        Me.SrNoTextBox.Size = New System.Drawing.Size(159, 26)
        Me.SrNoTextBox.TabIndex = 1
        Me.SrNoTextBox.TableName = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 16)
        Me.Label1.TabIndex = 660
        Me.Label1.Text = "Payment Amt"
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.Ivory
        Me.SubmitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SubmitButton.FlatAppearance.BorderSize = 2
        Me.SubmitButton.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.ForeColor = System.Drawing.Color.Green
        Me.SubmitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SubmitButton.ImageKey = StringTable.ImageKeyName()
        Me.SubmitButton.Location = New System.Drawing.Point(25, 339)
        Me.SubmitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(269, 32)
        Me.SubmitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White_Red
        Me.SubmitButton.TabIndex = 12
        Me.SubmitButton.Text = "ENTER THE DETAIL AGAINST WHICH YOU HAVE MAKE THE PAYMENT"
        Me.SubmitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'PathTextBox
        '
        Me.PathTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PathTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.PathTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PathTextBox.AllowHelp = False
        Me.PathTextBox.AllowsNegative = False
        Me.PathTextBox.AllowsSpaces = True
        Me.PathTextBox.AllowType = False
        Me.PathTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.PathTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PathTextBox.CharCase = False
        Me.PathTextBox.conStr = Nothing
        Me.PathTextBox.DecimalsPlaces = CType(0, Short)
        Me.PathTextBox.EnableHelpButton = False
        Me.PathTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathTextBox.ForeColor = System.Drawing.Color.Black
        Me.PathTextBox.HasParentCntrl = True
        Me.PathTextBox.HelpFieldName = ""
        Me.PathTextBox.HelpImage = Nothing
        Me.PathTextBox.HelpKeyField = ""
        Me.PathTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PathTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.PathTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PathTextBox.Location = New System.Drawing.Point(25, 234)
        Me.PathTextBox.MaxLength = 100
        Me.PathTextBox.MaxValue = 999999999999999.0R
        Me.PathTextBox.MinValue = 0R
        Me.PathTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.PathTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathTextBox.OpenHelpUp = False
        Me.PathTextBox.PinCode = False
        Me.PathTextBox.Size = New System.Drawing.Size(248, 21)
        Me.PathTextBox.TabIndex = 8
        Me.PathTextBox.TableName = ""
        '
        'GstinTextBox
        '
        Me.GstinTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GstinTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.GstinTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.GstinTextBox.AllowHelp = False
        Me.GstinTextBox.AllowsNegative = False
        Me.GstinTextBox.AllowsSpaces = True
        Me.GstinTextBox.AllowType = False
        Me.GstinTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.GstinTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GstinTextBox.CharCase = False
        Me.GstinTextBox.conStr = Nothing
        Me.GstinTextBox.DecimalsPlaces = CType(0, Short)
        Me.GstinTextBox.EnableHelpButton = False
        Me.GstinTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstinTextBox.ForeColor = System.Drawing.Color.Black
        Me.GstinTextBox.HasParentCntrl = True
        Me.GstinTextBox.HelpFieldName = ""
        Me.GstinTextBox.HelpImage = Nothing
        Me.GstinTextBox.HelpKeyField = ""
        Me.GstinTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.GstinTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.GstinTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.GstinTextBox.Location = New System.Drawing.Point(114, 183)
        Me.GstinTextBox.MaxLength = 15
        Me.GstinTextBox.MaxValue = 999999999999999.0R
        Me.GstinTextBox.MinValue = 0R
        Me.GstinTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.GstinTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.GstinTextBox.Name = "GstinTextBox"
        Me.GstinTextBox.OpenHelpUp = False
        Me.GstinTextBox.PinCode = False
        Me.GstinTextBox.Size = New System.Drawing.Size(126, 21)
        Me.GstinTextBox.TabIndex = 7
        Me.GstinTextBox.TableName = ""
        '
        'BankTextBox
        '
        Me.BankTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.BankTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.BankTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.BankTextBox.AllowHelp = False
        Me.BankTextBox.AllowsNegative = False
        Me.BankTextBox.AllowsSpaces = True
        Me.BankTextBox.AllowType = False
        Me.BankTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.BankTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BankTextBox.CharCase = False
        Me.BankTextBox.conStr = Nothing
        Me.BankTextBox.DecimalsPlaces = CType(0, Short)
        Me.BankTextBox.EnableHelpButton = False
        Me.BankTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankTextBox.ForeColor = System.Drawing.Color.Black
        Me.BankTextBox.HasParentCntrl = True
        Me.BankTextBox.HelpFieldName = ""
        Me.BankTextBox.HelpImage = Nothing
        Me.BankTextBox.HelpKeyField = ""
        Me.BankTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.BankTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.BankTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.BankTextBox.Location = New System.Drawing.Point(114, 158)
        Me.BankTextBox.MaxLength = 50
        Me.BankTextBox.MaxValue = 999999999999999.0R
        Me.BankTextBox.MinValue = 0R
        Me.BankTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.BankTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.BankTextBox.Name = "BankTextBox"
        Me.BankTextBox.OpenHelpUp = False
        Me.BankTextBox.PinCode = False
        Me.BankTextBox.Size = New System.Drawing.Size(180, 21)
        Me.BankTextBox.TabIndex = 6
        Me.BankTextBox.TableName = ""
        '
        'AmountTextBox
        '
        Me.AmountTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AmountTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.AmountTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.AmountTextBox.AllowHelp = False
        Me.AmountTextBox.AllowsNegative = False
        Me.AmountTextBox.AllowsSpaces = True
        Me.AmountTextBox.AllowType = False
        Me.AmountTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.AmountTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AmountTextBox.CharCase = False
        Me.AmountTextBox.conStr = Nothing
        Me.AmountTextBox.DecimalsPlaces = CType(0, Short)
        Me.AmountTextBox.EnableHelpButton = False
        Me.AmountTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountTextBox.ForeColor = System.Drawing.Color.Black
        Me.AmountTextBox.HasParentCntrl = True
        Me.AmountTextBox.HelpFieldName = ""
        Me.AmountTextBox.HelpImage = Nothing
        Me.AmountTextBox.HelpKeyField = ""
        Me.AmountTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.AmountTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.AmountTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.AmountTextBox.Location = New System.Drawing.Point(114, 133)
        Me.AmountTextBox.MaxLength = 50
        Me.AmountTextBox.MaxValue = 999999999999999.0R
        Me.AmountTextBox.MinValue = 0R
        Me.AmountTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.AmountTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.OpenHelpUp = False
        Me.AmountTextBox.PinCode = False
        Me.AmountTextBox.Size = New System.Drawing.Size(82, 21)
        Me.AmountTextBox.TabIndex = 5
        Me.AmountTextBox.TableName = ""
        Me.AmountTextBox.Text = StringTable.DefaultAmount()
        Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RefNoTextBox
        '
        Me.RefNoTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RefNoTextBox.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.RefNoTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.RefNoTextBox.AllowHelp = False
        Me.RefNoTextBox.AllowsNegative = False
        Me.RefNoTextBox.AllowsSpaces = True
        Me.RefNoTextBox.AllowType = False
        Me.RefNoTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.RefNoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RefNoTextBox.CharCase = False
        Me.RefNoTextBox.conStr = Nothing
        Me.RefNoTextBox.DecimalsPlaces = CType(0, Short)
        Me.RefNoTextBox.EnableHelpButton = False
        Me.RefNoTextBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefNoTextBox.ForeColor = System.Drawing.Color.Black
        Me.RefNoTextBox.HasParentCntrl = True
        Me.RefNoTextBox.HelpFieldName = ""
        Me.RefNoTextBox.HelpImage = Nothing
        Me.RefNoTextBox.HelpKeyField = ""
        Me.RefNoTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.RefNoTextBox.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.RefNoTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.RefNoTextBox.Location = New System.Drawing.Point(114, 108)
        Me.RefNoTextBox.MaxLength = 50
        Me.RefNoTextBox.MaxValue = 999999999999999.0R
        Me.RefNoTextBox.MinValue = 0R
        Me.RefNoTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeral
        Me.RefNoTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE_1
        Me.RefNoTextBox.Name = "RefNoTextBox"
        Me.RefNoTextBox.OpenHelpUp = False
        Me.RefNoTextBox.PinCode = False
        Me.RefNoTextBox.Size = New System.Drawing.Size(180, 21)
        Me.RefNoTextBox.TabIndex = 4
        Me.RefNoTextBox.TableName = ""
        '
        'PayDatePicker
        '
        Me.PayDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.PayDatePicker.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.PayDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.PayDatePicker.AllowBlank = True
        Me.PayDatePicker.CalOnUp = False
        Me.PayDatePicker.calVisible = True
        Me.PayDatePicker.ForeColor = System.Drawing.Color.Black
        Me.PayDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.PayDatePicker.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.PayDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.PayDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.PayDatePicker.Location = New System.Drawing.Point(114, 57)
        Me.PayDatePicker.Mask = StringTable.DateMask()
        Me.PayDatePicker.MaxDate = New Date(CType(0, Long))
        Me.PayDatePicker.MinDate = New Date(CType(0, Long))
        Me.PayDatePicker.Name = "PayDatePicker"
        Me.PayDatePicker.ShowCalButton = True
        Me.PayDatePicker.Size = New System.Drawing.Size(65, 20)
        Me.PayDatePicker.TabIndex = 2
        Me.PayDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.PayDatePicker.ToolTipText = "dd/mm/yyyy"
        Me.PayDatePicker.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(22, 186)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 15)
        Me.Label19.TabIndex = 655
        Me.Label19.Text = "Ref No :"
        '
        'ReceiptButton
        '
        Me.ReceiptButton.BackColor = System.Drawing.Color.LightGray
        Me.ReceiptButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceiptButton.ForeColor = System.Drawing.Color.DimGray
        Me.ReceiptButton.Location = New System.Drawing.Point(279, 232)
        Me.ReceiptButton.Name = "ReceiptButton"
        Me.ReceiptButton.Size = New System.Drawing.Size(20, 24)
        Me.ReceiptButton.TabIndex = 653
        Me.ReceiptButton.TabStop = False
        Me.ReceiptButton.Text = "..."
        Me.ReceiptButton.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(22, 219)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(146, 14)
        Me.Label15.TabIndex = 649
        Me.Label15.Text = "Attach Reciept/Ammt Proof:"
        '
        'AttachButton
        '
        Me.AttachButton.BackColor = System.Drawing.Color.LightGray
        Me.AttachButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttachButton.ForeColor = System.Drawing.Color.DimGray
        Me.AttachButton.Location = New System.Drawing.Point(589, 190)
        Me.AttachButton.Name = "AttachButton"
        Me.AttachButton.Size = New System.Drawing.Size(33, 24)
        Me.AttachButton.TabIndex = 643
        Me.AttachButton.TabStop = False
        Me.AttachButton.Text = "..."
        Me.AttachButton.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(22, 111)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 15)
        Me.Label25.TabIndex = 644
        Me.Label25.Text = "Consultant/Firm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 84)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 15)
        Me.Label16.TabIndex = 646
        Me.Label16.Text = "Transaction Type"
        '
        'TransactionTypeComboBox
        '
        Me.TransactionTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TransactionTypeComboBox.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransactionTypeComboBox.FormattingEnabled = True
        Me.TransactionTypeComboBox.Items.AddRange(New Object() {"SELECT TRANSACTION TYPE", "NEFT", "IMPS", "CHEQUE", "CASH"})
        Me.TransactionTypeComboBox.Location = New System.Drawing.Point(114, 80)
        Me.TransactionTypeComboBox.MaxLength = 50
        Me.TransactionTypeComboBox.Name = "TransactionTypeComboBox"
        Me.TransactionTypeComboBox.Size = New System.Drawing.Size(126, 24)
        Me.TransactionTypeComboBox.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(22, 160)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 15)
        Me.Label28.TabIndex = 647
        Me.Label28.Text = "Branch Address"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(22, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 15)
        Me.Label17.TabIndex = 648
        Me.Label17.Text = "Bank Branch"
        Me.Label17.UseMnemonic = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 16)
        Me.Label5.TabIndex = 334
        Me.Label5.Text = "Date"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.MistyRose
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(311, 25)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Payment to Dealer (DM) on Eassy Bulider"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaitLabel
        '
        Me.WaitLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WaitLabel.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaitLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WaitLabel.Location = New System.Drawing.Point(1, 219)
        Me.WaitLabel.Name = "WaitLabel"
        Me.WaitLabel.Size = New System.Drawing.Size(308, 111)
        Me.WaitLabel.TabIndex = 670
        Me.WaitLabel.Text = "Kindly wait.. Saving Record and Sending Email." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Don't Close" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It's take a minute"
        Me.WaitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WaitLabel.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(311, 2)
        Me.Label4.TabIndex = 611
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton1
        '
        Me.StylishButton1.BackColor = System.Drawing.Color.Ivory
        Me.StylishButton1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton1.FlatAppearance.BorderSize = 2
        Me.StylishButton1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton1.ForeColor = System.Drawing.Color.Purple
        Me.StylishButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StylishButton1.ImageKey = StringTable.ImageKeyName()
        Me.StylishButton1.Location = New System.Drawing.Point(164, 368)
        Me.StylishButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton1.Name = "StylishButton1"
        Me.StylishButton1.Size = New System.Drawing.Size(150, 40)
        Me.StylishButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White_Red
        Me.StylishButton1.TabIndex = 13
        Me.StylishButton1.Text = StringTable.LazyString26095()
        Me.StylishButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton1.UseVisualStyleBackColor = False
        '
        'AuBankLabel
        '
        Me.AuBankLabel.BackColor = System.Drawing.Color.White
        Me.AuBankLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AuBankLabel.Location = New System.Drawing.Point(66, 216)
        Me.AuBankLabel.Name = "AuBankLabel"
        Me.AuBankLabel.Size = New System.Drawing.Size(88, 85)
        Me.AuBankLabel.TabIndex = 610
        Me.AuBankLabel.Text = StringTable.GetString23850()
        Me.AuBankLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.White
        Me.PictureBox.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox.Location = New System.Drawing.Point(164, 211)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(150, 150)
        Me.PictureBox.TabIndex = 609
        Me.PictureBox.TabStop = False
        '
        'PrintDetailButton
        '
        Me.PrintDetailButton.BackColor = System.Drawing.Color.Honeydew
        Me.PrintDetailButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintDetailButton.FlatAppearance.BorderSize = 2
        Me.PrintDetailButton.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintDetailButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintDetailButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintDetailButton.ImageKey = StringTable.ImageKeyName()
        Me.PrintDetailButton.Location = New System.Drawing.Point(32, 319)
        Me.PrintDetailButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintDetailButton.Name = "PrintDetailButton"
        Me.PrintDetailButton.Size = New System.Drawing.Size(74, 86)
        Me.PrintDetailButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White_Red
        Me.PrintDetailButton.TabIndex = 604
        Me.PrintDetailButton.Text = "Print !"
        Me.PrintDetailButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.PrintDetailButton.UseVisualStyleBackColor = False
        '
        'FirstButton
        '
        Me.FirstButton.BackColor = System.Drawing.Color.White
        Me.FirstButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FirstButton.FlatAppearance.BorderSize = 2
        Me.FirstButton.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstButton.ForeColor = System.Drawing.Color.Black
        Me.FirstButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FirstButton.ImageKey = StringTable.ImageKeyName()
        Me.FirstButton.Location = New System.Drawing.Point(606, 15)
        Me.FirstButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(71, 28)
        Me.FirstButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White_Red
        Me.FirstButton.TabIndex = 601
        Me.FirstButton.Text = "Help"
        Me.FirstButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.FirstButton.UseVisualStyleBackColor = False
        '
        'CrossLabel
        '
        Me.CrossLabel.AutoSize = True
        Me.CrossLabel.BackColor = System.Drawing.Color.White
        Me.CrossLabel.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrossLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CrossLabel.Location = New System.Drawing.Point(751, 17)
        Me.CrossLabel.Name = "CrossLabel"
        Me.CrossLabel.Size = New System.Drawing.Size(14, 14)
        Me.CrossLabel.TabIndex = 594
        Me.CrossLabel.Text = "X"
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(19, 16)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(309, 29)
        Me.TitleLabel.TabIndex = 593
        Me.TitleLabel.Text = "Payment to Dealer (DM) on Eassy Bulider"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.White
        Me.Label95.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Bold)
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(18, 111)
        Me.Label95.Name = "Label95"
        Me.Label95.Padding = New System.Windows.Forms.Padding(0, 0, 0, 165)
        Me.Label95.Size = New System.Drawing.Size(309, 301)
        Me.Label95.TabIndex = 607
        Me.Label95.Text = "TEXT INDICATORS"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(309, 65)
        Me.Label3.TabIndex = 608
        Me.Label3.Text = "CONTENT PAYABLE AFTER LEADING"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.Snow
        Me.DetailPanel.Controls.Add(Me.RenewalButton)
        Me.DetailPanel.Controls.Add(Me.WebBrowser)
        Me.DetailPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.DetailPanel.Location = New System.Drawing.Point(0, 0)
        Me.DetailPanel.Name = "DetailPanel"
        Me.DetailPanel.Size = New System.Drawing.Size(346, 426)
        Me.DetailPanel.TabIndex = 602
        '
        'RenewalButton
        '
        Me.RenewalButton.BackColor = System.Drawing.Color.White
        Me.RenewalButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RenewalButton.FlatAppearance.BorderSize = 2
        Me.RenewalButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RenewalButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RenewalButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RenewalButton.ImageKey = StringTable.ImageKeyName()
        Me.RenewalButton.Location = New System.Drawing.Point(228, 403)
        Me.RenewalButton.Margin = New System.Windows.Forms.Padding(0)
        Me.RenewalButton.Name = "RenewalButton"
        Me.RenewalButton.Size = New System.Drawing.Size(98, 20)
        Me.RenewalButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White_Red
        Me.RenewalButton.TabIndex = 671
        Me.RenewalButton.Text = "Print Count : "
        Me.RenewalButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.RenewalButton.UseCompatibleTextRendering = True
        Me.RenewalButton.UseVisualStyleBackColor = False
        '
        'WebBrowser
        '
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(346, 426)
        Me.WebBrowser.TabIndex = 0
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'BankDetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 426)
        Me.Controls.Add(Me.DetailPanel)
        Me.Controls.Add(Me.BankPanel)
        Me.Name = "BankDetailsForm"
        Me.Text = "Payment / Consultant Commission / Dealer"
        Me.BankPanel.ResumeLayout(False)
        Me.BankPanel.PerformLayout()
        Me.SecondPanel.ResumeLayout(False)
        Me.SecondPanel.PerformLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BankPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CrossLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents SecondPanel As System.Windows.Forms.Panel
    Friend WithEvents SrNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SubmitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PathTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GstinTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BankTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RefNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PayDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ReceiptButton As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AttachButton As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TransactionTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ContactPersonTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MobileTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents StylishButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrintDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents WaitLabel As System.Windows.Forms.Label
    Friend WithEvents RenewalButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents AuBankLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
End Class
End Namespace
