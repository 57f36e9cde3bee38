Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectorForm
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
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.EntryPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.GstTypeOption = New System.Windows.Forms.RadioButton()
        Me.CityOption = New System.Windows.Forms.RadioButton()
        Me.StateOption = New System.Windows.Forms.RadioButton()
        Me.AreaOption = New System.Windows.Forms.RadioButton()
        Me.GroupLabel = New System.Windows.Forms.Label()
        Me.PageBreakCheck = New System.Windows.Forms.CheckBox()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.SupplierOption = New System.Windows.Forms.RadioButton()
        Me.CustomerOption = New System.Windows.Forms.RadioButton()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.TypePanel = New System.Windows.Forms.Panel()
        Me.OtherOption = New System.Windows.Forms.RadioButton()
        Me.EntryPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.TypePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(768, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "btn_exit"
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel2
        Me.ExitButton.TabIndex = 106
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "X"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "LblTitle"
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 105
        Me.TitleLabel.Text = "Day Books"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.Color.White
        Me.EntryPanel.Controls.Add(Me.TypePanel)
        Me.EntryPanel.Controls.Add(Me.StatusLabel)
        Me.EntryPanel.Controls.Add(Me.FooterPanel)
        Me.EntryPanel.Controls.Add(Me.GroupLabel)
        Me.EntryPanel.Controls.Add(Me.PageBreakCheck)
        Me.EntryPanel.Controls.Add(Me.ProceedButton)
        Me.EntryPanel.DbFieldNames = Nothing
        Me.EntryPanel.DbPassword = ""
        Me.EntryPanel.DbSourceFile = Global.Localization.StringTable.GetStringSlot2676()
        Me.EntryPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB
        Me.EntryPanel.DbTableName = ""
        Me.EntryPanel.DesignChngOn = False
        Me.EntryPanel.Location = New System.Drawing.Point(3, 34)
        Me.EntryPanel.Name = "pnlEnt"
        Me.EntryPanel.SetDbFldToQry = False
        Me.EntryPanel.Size = New System.Drawing.Size(797, 483)
        Me.EntryPanel.TabIndex = 107
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FooterPanel.Controls.Add(Me.GstTypeOption)
        Me.FooterPanel.Controls.Add(Me.CityOption)
        Me.FooterPanel.Controls.Add(Me.StateOption)
        Me.FooterPanel.Controls.Add(Me.AreaOption)
        Me.FooterPanel.Location = New System.Drawing.Point(342, 216)
        Me.FooterPanel.Name = "Panel2"
        Me.FooterPanel.Size = New System.Drawing.Size(137, 112)
        Me.FooterPanel.TabIndex = 1
        '
        'GstTypeOption
        '
        Me.GstTypeOption.AutoSize = True
        Me.GstTypeOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstTypeOption.Location = New System.Drawing.Point(15, 83)
        Me.GstTypeOption.Name = "OptGSTType"
        Me.GstTypeOption.Size = New System.Drawing.Size(106, 19)
        Me.GstTypeOption.TabIndex = 7
        Me.GstTypeOption.Text = "Party GST Type"
        Me.GstTypeOption.UseVisualStyleBackColor = True
        '
        'CityOption
        '
        Me.CityOption.AutoSize = True
        Me.CityOption.Checked = True
        Me.CityOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityOption.Location = New System.Drawing.Point(15, 8)
        Me.CityOption.Name = "OptCity"
        Me.CityOption.Size = New System.Drawing.Size(74, 19)
        Me.CityOption.TabIndex = 6
        Me.CityOption.TabStop = True
        Me.CityOption.Text = "Users Area Wise"
        Me.CityOption.UseVisualStyleBackColor = True
        '
        'StateOption
        '
        Me.StateOption.AutoSize = True
        Me.StateOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateOption.Location = New System.Drawing.Point(15, 58)
        Me.StateOption.Name = "OptState"
        Me.StateOption.Size = New System.Drawing.Size(82, 19)
        Me.StateOption.TabIndex = 5
        Me.StateOption.Text = "All Users"
        Me.StateOption.UseVisualStyleBackColor = True
        '
        'AreaOption
        '
        Me.AreaOption.AutoSize = True
        Me.AreaOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreaOption.Location = New System.Drawing.Point(15, 33)
        Me.AreaOption.Name = "OptArea"
        Me.AreaOption.Size = New System.Drawing.Size(79, 19)
        Me.AreaOption.TabIndex = 2
        Me.AreaOption.Text = "Areas Wise"
        Me.AreaOption.UseVisualStyleBackColor = True
        '
        'GroupLabel
        '
        Me.GroupLabel.AutoSize = True
        Me.GroupLabel.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLabel.Location = New System.Drawing.Point(273, 220)
        Me.GroupLabel.Name = "Label1"
        Me.GroupLabel.Size = New System.Drawing.Size(58, 15)
        Me.GroupLabel.TabIndex = 300
        Me.GroupLabel.Text = "State Wise"
        '
        'PageBreakCheck
        '
        Me.PageBreakCheck.AutoSize = True
        Me.PageBreakCheck.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageBreakCheck.Location = New System.Drawing.Point(343, 352)
        Me.PageBreakCheck.Name = "ChkPagebreak"
        Me.PageBreakCheck.Size = New System.Drawing.Size(96, 19)
        Me.PageBreakCheck.TabIndex = 10
        Me.PageBreakCheck.Text = "Page Break"
        Me.PageBreakCheck.UseVisualStyleBackColor = True
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProceedButton.Location = New System.Drawing.Point(565, 299)
        Me.ProceedButton.Name = "BtnProceed"
        Me.ProceedButton.Size = New System.Drawing.Size(112, 72)
        Me.ProceedButton.TabIndex = 15
        Me.ProceedButton.Text = "Proceed"
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'SupplierOption
        '
        Me.SupplierOption.AutoSize = True
        Me.SupplierOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierOption.Location = New System.Drawing.Point(17, 29)
        Me.SupplierOption.Name = "OptSupplier"
        Me.SupplierOption.Size = New System.Drawing.Size(71, 19)
        Me.SupplierOption.TabIndex = 474
        Me.SupplierOption.Text = "Supplier"
        Me.SupplierOption.UseVisualStyleBackColor = True
        '
        'CustomerOption
        '
        Me.CustomerOption.AutoSize = True
        Me.CustomerOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerOption.Location = New System.Drawing.Point(17, 4)
        Me.CustomerOption.Name = "OptCust"
        Me.CustomerOption.Size = New System.Drawing.Size(80, 19)
        Me.CustomerOption.TabIndex = 473
        Me.CustomerOption.Text = "Show"
        Me.CustomerOption.UseVisualStyleBackColor = True
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(273, 123)
        Me.StatusLabel.Name = "Label2"
        Me.StatusLabel.Size = New System.Drawing.Size(43, 15)
        Me.StatusLabel.TabIndex = 475
        Me.StatusLabel.Text = "Daily Books"
        '
        'TypePanel
        '
        Me.TypePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TypePanel.Controls.Add(Me.OtherOption)
        Me.TypePanel.Controls.Add(Me.SupplierOption)
        Me.TypePanel.Controls.Add(Me.CustomerOption)
        Me.TypePanel.Location = New System.Drawing.Point(342, 123)
        Me.TypePanel.Name = "Panel1"
        Me.TypePanel.Size = New System.Drawing.Size(137, 76)
        Me.TypePanel.TabIndex = 476
        '
        'OtherOption
        '
        Me.OtherOption.AutoSize = True
        Me.OtherOption.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(84) & Global.Microsoft.VisualBasic.ChrW(97) & Global.Microsoft.VisualBasic.ChrW(104) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(109) & Global.Microsoft.VisualBasic.ChrW(97), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherOption.Location = New System.Drawing.Point(17, 51)
        Me.OtherOption.Name = "rdOther"
        Me.OtherOption.Size = New System.Drawing.Size(55, 19)
        Me.OtherOption.TabIndex = 475
        Me.OtherOption.Text = "Heading"
        Me.OtherOption.UseVisualStyleBackColor = True
        '
        'LimitOK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.EntryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "LimitOK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "LimitOK"
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.TypePanel.ResumeLayout(False)
        Me.TypePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As Label
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents CityOption As RadioButton
    Friend WithEvents StateOption As RadioButton
    Friend WithEvents AreaOption As RadioButton
    Friend WithEvents GroupLabel As Label
    Friend WithEvents PageBreakCheck As CheckBox
    Friend WithEvents ProceedButton As Button
    Friend WithEvents GstTypeOption As RadioButton
    Friend WithEvents TypePanel As Panel
    Friend WithEvents OtherOption As RadioButton
    Friend WithEvents SupplierOption As RadioButton
    Friend WithEvents CustomerOption As RadioButton
    Friend WithEvents StatusLabel As Label
End Class
End Namespace
