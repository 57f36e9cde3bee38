Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountMergeForm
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
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PartyLabel = New System.Windows.Forms.Label()
        Me.ToAccountLabel = New System.Windows.Forms.Label()
        Me.MergeButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FromAccountBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ToAccountBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Mangal", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "LblTitle"
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 96
        Me.TitleLabel.Text = "Merge Account"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.Red
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Font = New System.Drawing.Font("Mangal", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.White
        Me.ExitButton.Location = New System.Drawing.Point(770, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "btn_exit"
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnColor2
        Me.ExitButton.TabIndex = 100
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "X"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'PartyLabel
        '
        Me.PartyLabel.AutoSize = True
        Me.PartyLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyLabel.Location = New System.Drawing.Point(66, 72)
        Me.PartyLabel.Name = "LblPARTY"
        Me.PartyLabel.Size = New System.Drawing.Size(73, 15)
        Me.PartyLabel.TabIndex = 102
        Me.PartyLabel.Text = "From Account :"
        '
        'ToAccountLabel
        '
        Me.ToAccountLabel.AutoSize = True
        Me.ToAccountLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToAccountLabel.Location = New System.Drawing.Point(66, 114)
        Me.ToAccountLabel.Name = "Label1"
        Me.ToAccountLabel.Size = New System.Drawing.Size(58, 15)
        Me.ToAccountLabel.TabIndex = 104
        Me.ToAccountLabel.Text = "To Account:"
        '
        'MergeButton
        '
        Me.MergeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MergeButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.MergeButton.FlatAppearance.BorderSize = 2
        Me.MergeButton.Font = New System.Drawing.Font("Mangal", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MergeButton.ForeColor = System.Drawing.Color.Maroon
        Me.MergeButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MergeButton.ImageKey = "Ok.png"
        Me.MergeButton.Location = New System.Drawing.Point(352, 235)
        Me.MergeButton.Margin = New System.Windows.Forms.Padding(0)
        Me.MergeButton.Name = "BtnMerge"
        Me.MergeButton.Size = New System.Drawing.Size(96, 46)
        Me.MergeButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnColor2
        Me.MergeButton.TabIndex = 3
        Me.MergeButton.Text = "Merge"
        Me.MergeButton.UseVisualStyleBackColor = False
        '
        'FromAccountBox
        '
        Me.FromAccountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FromAccountBox.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.FromAccountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FromAccountBox.AllowHelp = False
        Me.FromAccountBox.AllowsNegative = False
        Me.FromAccountBox.AllowsSpaces = True
        Me.FromAccountBox.AllowType = False
        Me.FromAccountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.FromAccountBox.BackColor = System.Drawing.Color.White
        Me.FromAccountBox.BlankRowAdd = False
        Me.FromAccountBox.CharCase = True
        Me.FromAccountBox.ChkAll = Nothing
        Me.FromAccountBox.conStr = Nothing
        Me.FromAccountBox.DbCondition = ""
        Me.FromAccountBox.DbFieldNames = New String() {"Code", "Grp_Code", "AC_OpenDT", "SlsMan", "SBT", "PriceList", "City", "GRel_Flag", "Rel_Flag"}
        Me.FromAccountBox.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.FromAccountBox.DbGridHeadText = New String() {"Account Code", "Group Code", "O/P Bal Dt", "Salsman", "SBT", "Price List", "City", "cGr", "Mark"}
        Me.FromAccountBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.FromAccountBox.DbSourceFile = "A3cdata.mdf"
        Me.FromAccountBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.FromAccountBox.DbTableName = "Ac_Mast"
        Me.FromAccountBox.DecimalsPlaces = CType(0, Short)
        Me.FromAccountBox.EnableHelpButton = False
        Me.FromAccountBox.Font = New System.Drawing.Font("Mangal", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromAccountBox.ForeColor = System.Drawing.Color.Black
        Me.FromAccountBox.GrdHlp = Nothing
        Me.FromAccountBox.GridAllowSorted = True
        Me.FromAccountBox.HasParentCntrl = True
        Me.FromAccountBox.HelpFieldName = ""
        Me.FromAccountBox.HelpImage = Nothing
        Me.FromAccountBox.HelpKeyField = ""
        Me.FromAccountBox.InActiveBackColor = System.Drawing.Color.White
        Me.FromAccountBox.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.FromAccountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FromAccountBox.Location = New System.Drawing.Point(149, 69)
        Me.FromAccountBox.MaxLength = 100
        Me.FromAccountBox.MaxValue = 999999999999999.0R
        Me.FromAccountBox.MinValue = 0R
        Me.FromAccountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Yes
        Me.FromAccountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Yes
        Me.FromAccountBox.Name = "TxtFromAc"
        Me.FromAccountBox.OpenHelpUp = False
        Me.FromAccountBox.PinCode = False
        Me.FromAccountBox.ReadOnly = True
        Me.FromAccountBox.Size = New System.Drawing.Size(515, 21)
        Me.FromAccountBox.TabIndex = 1
        Me.FromAccountBox.TableName = ""
        Me.FromAccountBox.TxtSearch = Nothing
        '
        'ToAccountBox
        '
        Me.ToAccountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ToAccountBox.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.ToAccountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ToAccountBox.AllowHelp = False
        Me.ToAccountBox.AllowsNegative = False
        Me.ToAccountBox.AllowsSpaces = True
        Me.ToAccountBox.AllowType = False
        Me.ToAccountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.ToAccountBox.BackColor = System.Drawing.Color.White
        Me.ToAccountBox.BlankRowAdd = False
        Me.ToAccountBox.CharCase = True
        Me.ToAccountBox.ChkAll = Nothing
        Me.ToAccountBox.conStr = Nothing
        Me.ToAccountBox.DbCondition = ""
        Me.ToAccountBox.DbFieldNames = New String() {"Code", "Grp_Code", "AC_OpenDT", "SlsMan", "SBT", "PriceList", "City", "GRel_Flag", "Rel_Flag"}
        Me.ToAccountBox.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.ToAccountBox.DbGridHeadText = New String() {"Account Code", "Group Code", "O/P Bal Dt", "Salsman", "SBT", "Price List", "City", "cGr", "Mark"}
        Me.ToAccountBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.ToAccountBox.DbSourceFile = "A3cdata.mdf"
        Me.ToAccountBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.ToAccountBox.DbTableName = "Ac_Mast"
        Me.ToAccountBox.DecimalsPlaces = CType(0, Short)
        Me.ToAccountBox.EnableHelpButton = False
        Me.ToAccountBox.Font = New System.Drawing.Font("Mangal", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToAccountBox.ForeColor = System.Drawing.Color.Black
        Me.ToAccountBox.GrdHlp = Nothing
        Me.ToAccountBox.GridAllowSorted = True
        Me.ToAccountBox.HasParentCntrl = True
        Me.ToAccountBox.HelpFieldName = ""
        Me.ToAccountBox.HelpImage = Nothing
        Me.ToAccountBox.HelpKeyField = ""
        Me.ToAccountBox.InActiveBackColor = System.Drawing.Color.White
        Me.ToAccountBox.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.ToAccountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ToAccountBox.Location = New System.Drawing.Point(149, 111)
        Me.ToAccountBox.MaxLength = 100
        Me.ToAccountBox.MaxValue = 999999999999999.0R
        Me.ToAccountBox.MinValue = 0R
        Me.ToAccountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Yes
        Me.ToAccountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Yes
        Me.ToAccountBox.Name = "TxtToAc"
        Me.ToAccountBox.OpenHelpUp = False
        Me.ToAccountBox.PinCode = False
        Me.ToAccountBox.ReadOnly = True
        Me.ToAccountBox.Size = New System.Drawing.Size(515, 21)
        Me.ToAccountBox.TabIndex = 2
        Me.ToAccountBox.TableName = ""
        Me.ToAccountBox.TxtSearch = Nothing
        '
        'AccountMergeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ToAccountBox)
        Me.Controls.Add(Me.FromAccountBox)
        Me.Controls.Add(Me.MergeButton)
        Me.Controls.Add(Me.ToAccountLabel)
        Me.Controls.Add(Me.PartyLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmAccMerge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PartyLabel As System.Windows.Forms.Label
    Friend WithEvents ToAccountLabel As System.Windows.Forms.Label
    Friend WithEvents MergeButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FromAccountBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ToAccountBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
