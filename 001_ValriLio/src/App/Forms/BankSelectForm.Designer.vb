Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankSelectForm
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
        Me.PnlDataGrid = New mySWTOOL.melraRel.PanelGridList()
        Me.ReportCheckBox = New System.Windows.Forms.CheckBox()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.BankLabel = New System.Windows.Forms.Label()
        Me.BankTextBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.PnlDataGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlDataGrid
        '
        Me.PnlDataGrid.BackColor = System.Drawing.Color.White
        Me.PnlDataGrid.Controls.Add(Me.ReportCheckBox)
        Me.PnlDataGrid.Controls.Add(Me.ProceedButton)
        Me.PnlDataGrid.Controls.Add(Me.BankLabel)
        Me.PnlDataGrid.Controls.Add(Me.BankTextBox)
        Me.PnlDataGrid.DbFieldNames = Nothing
        Me.PnlDataGrid.DbPassword = ""
        Me.PnlDataGrid.DbSourceFile = ""
        Me.PnlDataGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_ACCESS
        Me.PnlDataGrid.DbTableName = ""
        Me.PnlDataGrid.DesignChngOn = False
        Me.PnlDataGrid.Location = New System.Drawing.Point(4, 33)
        Me.PnlDataGrid.Name = "MyPnlDGrdLst1"
        Me.PnlDataGrid.SetDbFldToQry = False
        Me.PnlDataGrid.Size = New System.Drawing.Size(796, 484)
        Me.PnlDataGrid.TabIndex = 104
        '
        'ReportCheckBox
        '
        Me.ReportCheckBox.AutoSize = True
        Me.ReportCheckBox.Location = New System.Drawing.Point(104, 160)
        Me.ReportCheckBox.Name = "chkR"
        Me.ReportCheckBox.Size = New System.Drawing.Size(168, 17)
        Me.ReportCheckBox.TabIndex = 64
        Me.ReportCheckBox.Text = "Reverse the Expenses Head"
        Me.ReportCheckBox.UseVisualStyleBackColor = True
        Me.ReportCheckBox.Visible = False
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProceedButton.Location = New System.Drawing.Point(635, 224)
        Me.ProceedButton.Name = "BtnProceed"
        Me.ProceedButton.Size = New System.Drawing.Size(101, 52)
        Me.ProceedButton.TabIndex = 8
        Me.ProceedButton.Text = "&PROCEED"
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'BankLabel
        '
        Me.BankLabel.AutoSize = True
        Me.BankLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankLabel.Location = New System.Drawing.Point(38, 117)
        Me.BankLabel.Name = "LblBANK"
        Me.BankLabel.Size = New System.Drawing.Size(54, 15)
        Me.BankLabel.TabIndex = 63
        Me.BankLabel.Text = "BOOK A/C"
        '
        'BankTextBox
        '
        Me.BankTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.BankTextBox.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.BankTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.BankTextBox.AllowHelp = False
        Me.BankTextBox.AllowsNegative = False
        Me.BankTextBox.AllowsSpaces = True
        Me.BankTextBox.AllowType = False
        Me.BankTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Unchanged
        Me.BankTextBox.BackColor = System.Drawing.Color.White
        Me.BankTextBox.BlankRowAdd = True
        Me.BankTextBox.CharCase = True
        Me.BankTextBox.ChkAll = Nothing
        Me.BankTextBox.conStr = Nothing
        Me.BankTextBox.DbCondition = ""
        Me.BankTextBox.DbFieldNames = New String() {"BANK_NAME", "BANKACCNAME", "CURRNAME", "SYSLOCATION", "EMP_NAME"}
        Me.BankTextBox.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.BankTextBox.DbGridHeadText = New String() {"BOOK A/C", "BOOK A/C DESC.", "CURRENCY TO BE USED", "LOCATION", "INCHARGE"}
        Me.BankTextBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.BankTextBox.DbSourceFile = "ZItems"
        Me.BankTextBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_ACCESS_Copy
        Me.BankTextBox.DbTableName = "EMBANKS"
        Me.BankTextBox.DecimalsPlaces = CType(0, Short)
        Me.BankTextBox.EnableHelpButton = False
        Me.BankTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankTextBox.ForeColor = System.Drawing.Color.Black
        Me.BankTextBox.GrdHlp = Nothing
        Me.BankTextBox.GridAllowSorted = True
        Me.BankTextBox.HasParentCntrl = True
        Me.BankTextBox.HelpFieldName = ""
        Me.BankTextBox.HelpImage = Nothing
        Me.BankTextBox.HelpKeyField = ""
        Me.BankTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.BankTextBox.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.BankTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.BankTextBox.Location = New System.Drawing.Point(104, 115)
        Me.BankTextBox.MaxValue = 999999999999999.0R
        Me.BankTextBox.MinValue = 0.0R
        Me.BankTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.BankTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.BankTextBox.Name = "TxtBank"
        Me.BankTextBox.OpenHelpUp = False
        Me.BankTextBox.PinCode = False
        Me.BankTextBox.ReadOnly = True
        Me.BankTextBox.Size = New System.Drawing.Size(632, 21)
        Me.BankTextBox.TabIndex = 1
        Me.BankTextBox.TableName = ""
        Me.BankTextBox.TxtSearch = Nothing
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(771, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "btn_exit"
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.ExitButton.TabIndex = 103
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "&X"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "LblTitle"
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 102
        Me.TitleLabel.Text = "Opening Account Statement"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankSelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.PnlDataGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Opening Account Statement"
        Me.Text = "Opening Account Statement"
        Me.PnlDataGrid.ResumeLayout(False)
        Me.PnlDataGrid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlDataGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ProceedButton As System.Windows.Forms.Button
    Friend WithEvents BankLabel As System.Windows.Forms.Label
    Friend WithEvents BankTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ReportCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
