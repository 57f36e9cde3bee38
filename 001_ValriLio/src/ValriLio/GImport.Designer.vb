Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnIBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblInvOth = New System.Windows.Forms.Label()
        Me.TxtIPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnImport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRStart = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnFormat = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboFormat = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.ChkRemOld = New System.Windows.Forms.CheckBox()
        Me.BtnImpBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlImpMain = New System.Windows.Forms.Panel()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrid.SuspendLayout()
        Me.PnlImpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.btn_exit.TabIndex = 102
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 101
        Me.LblTitle.Text = "IMPORT"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnIBrw
        '
        Me.BtnIBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnIBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw.FlatAppearance.BorderSize = 3
        Me.BtnIBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw.Location = New System.Drawing.Point(538, 6)
        Me.BtnIBrw.Name = "BtnIBrw"
        Me.BtnIBrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnIBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.BtnIBrw.TabIndex = 337
        Me.BtnIBrw.TabStop = False
        Me.BtnIBrw.Text = "..."
        Me.BtnIBrw.UseVisualStyleBackColor = False
        '
        'LblInvOth
        '
        Me.LblInvOth.AutoSize = True
        Me.LblInvOth.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblInvOth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvOth.ForeColor = System.Drawing.Color.Black
        Me.LblInvOth.Location = New System.Drawing.Point(55, 9)
        Me.LblInvOth.Name = "LblInvOth"
        Me.LblInvOth.Size = New System.Drawing.Size(96, 15)
        Me.LblInvOth.TabIndex = 338
        Me.LblInvOth.Text = "File Name (.csv)"
        '
        'TxtIPath
        '
        Me.TxtIPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIPath.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIPath.AllowHelp = False
        Me.TxtIPath.AllowsNegative = False
        Me.TxtIPath.AllowsSpaces = True
        Me.TxtIPath.AllowType = True
        Me.TxtIPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.smallcase
        Me.TxtIPath.CharCase = True
        Me.TxtIPath.conStr = Nothing
        Me.TxtIPath.DecimalsPlaces = CType(0, Short)
        Me.TxtIPath.EnableHelpButton = False
        Me.TxtIPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath.ForeColor = System.Drawing.Color.Black
        Me.TxtIPath.HasParentCntrl = True
        Me.TxtIPath.HelpFieldName = ""
        Me.TxtIPath.HelpImage = Nothing
        Me.TxtIPath.HelpKeyField = ""
        Me.TxtIPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPath.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPath.Location = New System.Drawing.Point(170, 6)
        Me.TxtIPath.MaxLength = 200
        Me.TxtIPath.MaxValue = 25.0R
        Me.TxtIPath.MinValue = 0R
        Me.TxtIPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.dont_rtain
        Me.TxtIPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.textbox
        Me.TxtIPath.Name = "TxtIPath"
        Me.TxtIPath.OpenHelpUp = False
        Me.TxtIPath.PinCode = False
        Me.TxtIPath.Size = New System.Drawing.Size(362, 20)
        Me.TxtIPath.TabIndex = 1
        Me.TxtIPath.TableName = ""
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImport.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImport.FlatAppearance.BorderSize = 2
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.ForeColor = System.Drawing.Color.Maroon
        Me.BtnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImport.ImageKey = "(none)"
        Me.BtnImport.Location = New System.Drawing.Point(728, 362)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(60, 26)
        Me.BtnImport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.BtnImport.TabIndex = 50
        Me.BtnImport.Text = "Import"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 15)
        Me.Label1.TabIndex = 342
        Me.Label1.Text = "Starting Row No."
        '
        'TxtRStart
        '
        Me.TxtRStart.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRStart.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRStart.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRStart.AllowHelp = False
        Me.TxtRStart.AllowsNegative = False
        Me.TxtRStart.AllowsSpaces = True
        Me.TxtRStart.AllowType = False
        Me.TxtRStart.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.smallcase
        Me.TxtRStart.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRStart.CharCase = False
        Me.TxtRStart.conStr = Nothing
        Me.TxtRStart.DecimalsPlaces = CType(0, Short)
        Me.TxtRStart.EnableHelpButton = False
        Me.TxtRStart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRStart.ForeColor = System.Drawing.Color.Black
        Me.TxtRStart.HasParentCntrl = True
        Me.TxtRStart.HelpFieldName = ""
        Me.TxtRStart.HelpImage = Nothing
        Me.TxtRStart.HelpKeyField = ""
        Me.TxtRStart.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRStart.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRStart.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRStart.Location = New System.Drawing.Point(170, 59)
        Me.TxtRStart.MaxLength = 11
        Me.TxtRStart.MaxValue = 999999999999999.0R
        Me.TxtRStart.MinValue = 0R
        Me.TxtRStart.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number_Only
        Me.TxtRStart.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.textbox
        Me.TxtRStart.Name = "TxtRStart"
        Me.TxtRStart.OpenHelpUp = False
        Me.TxtRStart.PinCode = False
        Me.TxtRStart.Size = New System.Drawing.Size(31, 21)
        Me.TxtRStart.TabIndex = 3
        Me.TxtRStart.TableName = ""
        Me.TxtRStart.Text = "1"
        Me.TxtRStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnFormat
        '
        Me.BtnFormat.BackColor = System.Drawing.Color.Bisque
        Me.BtnFormat.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnFormat.FlatAppearance.BorderSize = 2
        Me.BtnFormat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFormat.ForeColor = System.Drawing.Color.Black
        Me.BtnFormat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFormat.ImageKey = "(none)"
        Me.BtnFormat.Location = New System.Drawing.Point(586, 16)
        Me.BtnFormat.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnFormat.Name = "BtnFormat"
        Me.BtnFormat.Size = New System.Drawing.Size(101, 44)
        Me.BtnFormat.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.BtnFormat.TabIndex = 343
        Me.BtnFormat.Text = "Format Setup"
        Me.BtnFormat.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnFormat.UseVisualStyleBackColor = False
        '
        'CboFormat
        '
        Me.CboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFormat.FormattingEnabled = True
        Me.CboFormat.Location = New System.Drawing.Point(170, 31)
        Me.CboFormat.Name = "CboFormat"
        Me.CboFormat.Size = New System.Drawing.Size(362, 23)
        Me.CboFormat.TabIndex = 2
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(55, 35)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(83, 15)
        Me.Label49.TabIndex = 345
        Me.Label49.Text = "Select Format"
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Location = New System.Drawing.Point(8, 1)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(780, 360)
        Me.DGrdLst.TabIndex = 346
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.MintCream
        Me.PnlGrid.Controls.Add(Me.ChkRemOld)
        Me.PnlGrid.Controls.Add(Me.BtnImpBack)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.BtnImport)
        Me.PnlGrid.Location = New System.Drawing.Point(4, 121)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.Size = New System.Drawing.Size(795, 394)
        Me.PnlGrid.TabIndex = 347
        Me.PnlGrid.Visible = False
        '
        'ChkRemOld
        '
        Me.ChkRemOld.AutoSize = True
        Me.ChkRemOld.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemOld.Location = New System.Drawing.Point(564, 367)
        Me.ChkRemOld.Name = "ChkRemOld"
        Me.ChkRemOld.Size = New System.Drawing.Size(137, 19)
        Me.ChkRemOld.TabIndex = 349
        Me.ChkRemOld.Text = "Remove OLD data ?"
        Me.ChkRemOld.UseVisualStyleBackColor = True
        '
        'BtnImpBack
        '
        Me.BtnImpBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImpBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImpBack.FlatAppearance.BorderSize = 2
        Me.BtnImpBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImpBack.ForeColor = System.Drawing.Color.Black
        Me.BtnImpBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImpBack.ImageKey = "(none)"
        Me.BtnImpBack.Location = New System.Drawing.Point(8, 362)
        Me.BtnImpBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImpBack.Name = "BtnImpBack"
        Me.BtnImpBack.Size = New System.Drawing.Size(57, 26)
        Me.BtnImpBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.BtnImpBack.TabIndex = 348
        Me.BtnImpBack.Text = "Back"
        Me.BtnImpBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnImpBack.UseVisualStyleBackColor = False
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnProceed.FlatAppearance.BorderSize = 2
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.ForeColor = System.Drawing.Color.Black
        Me.BtnProceed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnProceed.ImageKey = "(none)"
        Me.BtnProceed.Location = New System.Drawing.Point(706, 16)
        Me.BtnProceed.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(67, 44)
        Me.BtnProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.BtnProceed.TabIndex = 347
        Me.BtnProceed.Text = "Proceed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'PnlImpMain
        '
        Me.PnlImpMain.BackColor = System.Drawing.Color.White
        Me.PnlImpMain.Controls.Add(Me.CboFormat)
        Me.PnlImpMain.Controls.Add(Me.BtnProceed)
        Me.PnlImpMain.Controls.Add(Me.Label49)
        Me.PnlImpMain.Controls.Add(Me.BtnFormat)
        Me.PnlImpMain.Controls.Add(Me.Label1)
        Me.PnlImpMain.Controls.Add(Me.TxtRStart)
        Me.PnlImpMain.Controls.Add(Me.LblInvOth)
        Me.PnlImpMain.Controls.Add(Me.BtnIBrw)
        Me.PnlImpMain.Controls.Add(Me.TxtIPath)
        Me.PnlImpMain.Location = New System.Drawing.Point(0, 34)
        Me.PnlImpMain.Name = "PnlImpMain"
        Me.PnlImpMain.Size = New System.Drawing.Size(800, 482)
        Me.PnlImpMain.TabIndex = 1
        Me.PnlImpMain.TabStop = True
        '
        'GImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlImpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GImport"
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.PnlImpMain.ResumeLayout(False)
        Me.PnlImpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnIBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblInvOth As System.Windows.Forms.Label
    Friend WithEvents TxtIPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtRStart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnFormat As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents PnlImpMain As System.Windows.Forms.Panel
End Class
End Namespace
