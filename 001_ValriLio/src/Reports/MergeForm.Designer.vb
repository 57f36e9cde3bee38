Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MergeForm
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
        Me.LblParty = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnMerge = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtFromAc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtToAc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "STOCKS TRANSFER"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Location = New System.Drawing.Point(770, 3)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = "btn_exit"
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ThemeColor1
        Me.BtnExit.TabIndex = 100
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = "X"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'LblParty
        '
        Me.LblParty.AutoSize = True
        Me.LblParty.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParty.Location = New System.Drawing.Point(72, 72)
        Me.LblParty.Name = "LblPARTY"
        Me.LblParty.Size = New System.Drawing.Size(55, 15)
        Me.LblParty.TabIndex = 102
        Me.LblParty.Text = "From A/c"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 15)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "To A/c"
        '
        'BtnMerge
        '
        Me.BtnMerge.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMerge.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMerge.FlatAppearance.BorderSize = 2
        Me.BtnMerge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMerge.ForeColor = System.Drawing.Color.Maroon
        Me.BtnMerge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMerge.ImageKey = "(E&XIT)"
        Me.BtnMerge.Location = New System.Drawing.Point(314, 186)
        Me.BtnMerge.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMerge.Name = "BtnMerge"
        Me.BtnMerge.Size = New System.Drawing.Size(137, 46)
        Me.BtnMerge.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ThemeColor1
        Me.BtnMerge.TabIndex = 3
        Me.BtnMerge.Text = "Confirm/Process"
        Me.BtnMerge.UseVisualStyleBackColor = False
        '
        'TxtFromAc
        '
        Me.TxtFromAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFromAc.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtFromAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFromAc.AllowHelp = False
        Me.TxtFromAc.AllowsNegative = False
        Me.TxtFromAc.AllowsSpaces = True
        Me.TxtFromAc.AllowType = False
        Me.TxtFromAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.HighwithUnderScore
        Me.TxtFromAc.BackColor = System.Drawing.Color.White
        Me.TxtFromAc.BlankRowAdd = False
        Me.TxtFromAc.CharCase = True
        Me.TxtFromAc.ChkAll = Nothing
        Me.TxtFromAc.conStr = Nothing
        Me.TxtFromAc.DbCondition = ""
        Me.TxtFromAc.DbFieldNames = New String() {"A_C", "CITY", "LED_NAME", "PRE_FIX", "LRANGE"}
        Me.TxtFromAc.DbFieldWidth = New Integer() {350, 150, 120, 50, 50}
        Me.TxtFromAc.DbGridHeadText = New String() {"ACCOUNTS TITLE", "CITY", "ACCOUNT", "PRE_FIX", "LRANGE"}
        Me.TxtFromAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtFromAc.DbSourceFile = ""
        Me.TxtFromAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.VwBrowse
        Me.TxtFromAc.DbTableName = "ACCOUNT"
        Me.TxtFromAc.DecimalsPlaces = CType(0, Short)
        Me.TxtFromAc.EnableHelpButton = False
        Me.TxtFromAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFromAc.ForeColor = System.Drawing.Color.Black
        Me.TxtFromAc.GrdHlp = Nothing
        Me.TxtFromAc.GridAllowSorted = True
        Me.TxtFromAc.HasParentCntrl = True
        Me.TxtFromAc.HelpFieldName = ""
        Me.TxtFromAc.HelpImage = Nothing
        Me.TxtFromAc.HelpKeyField = ""
        Me.TxtFromAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFromAc.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtFromAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFromAc.Location = New System.Drawing.Point(145, 70)
        Me.TxtFromAc.MaxValue = 999999999999999.0R
        Me.TxtFromAc.MinValue = 0R
        Me.TxtFromAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtFromAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtFromAc.Name = "TxtFromAc"
        Me.TxtFromAc.OpenHelpUp = False
        Me.TxtFromAc.PinCode = False
        Me.TxtFromAc.ReadOnly = True
        Me.TxtFromAc.Size = New System.Drawing.Size(545, 21)
        Me.TxtFromAc.TabIndex = 1
        Me.TxtFromAc.TableName = ""
        Me.TxtFromAc.TxtSearch = Nothing
        '
        'TxtToAc
        '
        Me.TxtToAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtToAc.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtToAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtToAc.AllowHelp = False
        Me.TxtToAc.AllowsNegative = False
        Me.TxtToAc.AllowsSpaces = True
        Me.TxtToAc.AllowType = False
        Me.TxtToAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.HighwithUnderScore
        Me.TxtToAc.BackColor = System.Drawing.Color.White
        Me.TxtToAc.BlankRowAdd = False
        Me.TxtToAc.CharCase = True
        Me.TxtToAc.ChkAll = Nothing
        Me.TxtToAc.conStr = Nothing
        Me.TxtToAc.DbCondition = ""
        Me.TxtToAc.DbFieldNames = New String() {"A_C", "CITY", "LED_NAME", "PRE_FIX", "LRANGE"}
        Me.TxtToAc.DbFieldWidth = New Integer() {350, 150, 120, 50, 50}
        Me.TxtToAc.DbGridHeadText = New String() {"ACCOUNTS TITLE", "CITY", "ACCOUNT", "PRE_FIX", "LRANGE"}
        Me.TxtToAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtToAc.DbSourceFile = ""
        Me.TxtToAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.VwBrowse
        Me.TxtToAc.DbTableName = "ACCOUNT"
        Me.TxtToAc.DecimalsPlaces = CType(0, Short)
        Me.TxtToAc.EnableHelpButton = False
        Me.TxtToAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtToAc.ForeColor = System.Drawing.Color.Black
        Me.TxtToAc.GrdHlp = Nothing
        Me.TxtToAc.GridAllowSorted = True
        Me.TxtToAc.HasParentCntrl = True
        Me.TxtToAc.HelpFieldName = ""
        Me.TxtToAc.HelpImage = Nothing
        Me.TxtToAc.HelpKeyField = ""
        Me.TxtToAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtToAc.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtToAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtToAc.Location = New System.Drawing.Point(145, 111)
        Me.TxtToAc.MaxValue = 999999999999999.0R
        Me.TxtToAc.MinValue = 0R
        Me.TxtToAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtToAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtToAc.Name = "TxtToAc"
        Me.TxtToAc.OpenHelpUp = False
        Me.TxtToAc.PinCode = False
        Me.TxtToAc.ReadOnly = True
        Me.TxtToAc.Size = New System.Drawing.Size(545, 21)
        Me.TxtToAc.TabIndex = 2
        Me.TxtToAc.TableName = ""
        Me.TxtToAc.TxtSearch = Nothing
        '
        'StocksTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.TxtToAc)
        Me.Controls.Add(Me.TxtFromAc)
        Me.Controls.Add(Me.BtnMerge)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblParty)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "StocksTransfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblParty As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnMerge As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtFromAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtToAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
