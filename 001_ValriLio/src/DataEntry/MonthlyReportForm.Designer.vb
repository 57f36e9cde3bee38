Namespace DataEntry
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class MonthlyReportForm
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()>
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
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.HintLabel = New System.Windows.Forms.Label()
            Me.MonthComboBox = New System.Windows.Forms.ComboBox()
            Me.ProceedButton = New System.Windows.Forms.Button()
            Me.StatePanel = New System.Windows.Forms.Panel()
            Me.DetailRadio = New System.Windows.Forms.RadioButton()
            Me.SemiRadio = New System.Windows.Forms.RadioButton()
            Me.SummaryRadio = New System.Windows.Forms.RadioButton()
            Me.PartyLabel = New System.Windows.Forms.Label()
            Me.PartyNameBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.StatePanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'ExitButton
            '
            Me.ExitButton.BackColor = System.Drawing.Color.White
            Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.ExitButton.FlatAppearance.BorderSize = 0
            Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.ExitButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExitButton.ForeColor = System.Drawing.Color.Red
            Me.ExitButton.Location = New System.Drawing.Point(759, 15)
            Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
            Me.ExitButton.Name = Localization.StringTable.ExitButtonName()
            Me.ExitButton.Size = New System.Drawing.Size(26, 26)
            Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
            Me.ExitButton.TabIndex = 104
            Me.ExitButton.TabStop = False
            Me.ExitButton.Text = Localization.StringTable.ExitButtonText()
            Me.ExitButton.UseVisualStyleBackColor = False
            '
            'TitleLabel
            '
            Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
            Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
            Me.TitleLabel.Size = New System.Drawing.Size(794, 56)
            Me.TitleLabel.TabIndex = 103
            Me.TitleLabel.Text = Localization.StringTable.StringAt23176()
            Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'HintLabel
            '
            Me.HintLabel.AutoSize = True
            Me.HintLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HintLabel.Location = New System.Drawing.Point(321, 126)
            Me.HintLabel.Name = Localization.StringTable.HintLabelName()
            Me.HintLabel.Size = New System.Drawing.Size(40, 15)
            Me.HintLabel.TabIndex = 270
            Me.HintLabel.Text = Localization.StringTable.LazyString2081()
            '
            'MonthComboBox
            '
            Me.MonthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.MonthComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MonthComboBox.FormattingEnabled = True
            Me.MonthComboBox.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
            Me.MonthComboBox.Location = New System.Drawing.Point(324, 144)
            Me.MonthComboBox.Name = Localization.StringTable.GetString908()
            Me.MonthComboBox.Size = New System.Drawing.Size(112, 23)
            Me.MonthComboBox.TabIndex = 2
            '
            'ProceedButton
            '
            Me.ProceedButton.BackColor = System.Drawing.Color.Honeydew
            Me.ProceedButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ProceedButton.Location = New System.Drawing.Point(324, 299)
            Me.ProceedButton.Name = Localization.StringTable.CachedString695()
            Me.ProceedButton.Size = New System.Drawing.Size(112, 52)
            Me.ProceedButton.TabIndex = 283
            Me.ProceedButton.Text = Localization.StringTable.CachedString18199()
            Me.ProceedButton.UseVisualStyleBackColor = False
            '
            'StatePanel
            '
            Me.StatePanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.StatePanel.Controls.Add(Me.DetailRadio)
            Me.StatePanel.Controls.Add(Me.SemiRadio)
            Me.StatePanel.Controls.Add(Me.SummaryRadio)
            Me.StatePanel.Location = New System.Drawing.Point(324, 188)
            Me.StatePanel.Name = Localization.StringTable.StringAt23177()
            Me.StatePanel.Size = New System.Drawing.Size(112, 83)
            Me.StatePanel.TabIndex = 285
            '
            'DetailRadio
            '
            Me.DetailRadio.AutoSize = True
            Me.DetailRadio.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailRadio.Location = New System.Drawing.Point(11, 57)
            Me.DetailRadio.Name = Localization.StringTable.StringAt23178()
            Me.DetailRadio.Size = New System.Drawing.Size(57, 19)
            Me.DetailRadio.TabIndex = 3
            Me.DetailRadio.Text = Localization.StringTable.StringAt6590()
            Me.DetailRadio.UseVisualStyleBackColor = True
            '
            'SemiRadio
            '
            Me.SemiRadio.AutoSize = True
            Me.SemiRadio.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SemiRadio.Location = New System.Drawing.Point(11, 32)
            Me.SemiRadio.Name = Localization.StringTable.CachedStringAt18963()
            Me.SemiRadio.Size = New System.Drawing.Size(90, 19)
            Me.SemiRadio.TabIndex = 2
            Me.SemiRadio.Text = Localization.StringTable.CachedStringAt18964()
            Me.SemiRadio.UseVisualStyleBackColor = True
            '
            'SummaryRadio
            '
            Me.SummaryRadio.AutoSize = True
            Me.SummaryRadio.Checked = True
            Me.SummaryRadio.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SummaryRadio.Location = New System.Drawing.Point(11, 7)
            Me.SummaryRadio.Name = Localization.StringTable.CachedString18202()
            Me.SummaryRadio.Size = New System.Drawing.Size(78, 19)
            Me.SummaryRadio.TabIndex = 1
            Me.SummaryRadio.TabStop = True
            Me.SummaryRadio.Text = Localization.StringTable.CachedString18203()
            Me.SummaryRadio.UseVisualStyleBackColor = True
            '
            'PartyLabel
            '
            Me.PartyLabel.AutoSize = True
            Me.PartyLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PartyLabel.Location = New System.Drawing.Point(183, 462)
            Me.PartyLabel.Name = Localization.StringTable.CachedString618()
            Me.PartyLabel.Size = New System.Drawing.Size(34, 15)
            Me.PartyLabel.TabIndex = 284
            Me.PartyLabel.Text = Localization.StringTable.LazyString2009()
            Me.PartyLabel.Visible = False
            '
            'PartyNameBox
            '
            Me.PartyNameBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.PartyNameBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontFamilyName(), 9.0!)
            Me.PartyNameBox.ActiveForeColor = System.Drawing.Color.Black
            Me.PartyNameBox.AllowHelp = False
            Me.PartyNameBox.AllowsNegative = False
            Me.PartyNameBox.AllowsSpaces = True
            Me.PartyNameBox.AllowType = False
            Me.PartyNameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalFirstLetterOfAllWords
            Me.PartyNameBox.BackColor = System.Drawing.Color.White
            Me.PartyNameBox.BlankRowAdd = False
            Me.PartyNameBox.CharCase = True
            Me.PartyNameBox.ChkAll = Nothing
            Me.PartyNameBox.conStr = Nothing
            Me.PartyNameBox.DbCondition = Localization.StringTable.EmptyText()
            Me.PartyNameBox.DbFieldNames = New String() {Localization.StringTable.PartyFieldName1(), Localization.StringTable.PartyFieldName2(), Localization.StringTable.PartyFieldName3(), Localization.StringTable.PartyFieldName4(), Localization.StringTable.PartyFieldName5(), Localization.StringTable.PartyFieldName6()}
            Me.PartyNameBox.DbFieldWidth = New Integer() {350, 120, 120, 120, 50, 50}
            Me.PartyNameBox.DbGridHeadText = New String() {Localization.StringTable.PartyColumnHeader1(), Localization.StringTable.PartyColumnHeader2(), Localization.StringTable.PartyColumnHeader3(), Localization.StringTable.PartyColumnHeader4(), Localization.StringTable.PartyColumnHeader5(), Localization.StringTable.PartyColumnHeader6()}
            Me.PartyNameBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.PartyNameBox.DbSourceFile = Localization.StringTable.PartySourceFile()
            Me.PartyNameBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.File
            Me.PartyNameBox.DbTableName = Localization.StringTable.PartyTableName()
            Me.PartyNameBox.DecimalsPlaces = CType(0, Short)
            Me.PartyNameBox.EnableHelpButton = False
            Me.PartyNameBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PartyNameBox.ForeColor = System.Drawing.Color.Black
            Me.PartyNameBox.GrdHlp = Nothing
            Me.PartyNameBox.GridAllowSorted = True
            Me.PartyNameBox.HasParentCntrl = True
            Me.PartyNameBox.HelpFieldName = Localization.StringTable.EmptyText()
            Me.PartyNameBox.HelpImage = Nothing
            Me.PartyNameBox.HelpKeyField = Localization.StringTable.EmptyText()
            Me.PartyNameBox.InActiveBackColor = System.Drawing.Color.White
            Me.PartyNameBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontFamilyName(), 9.0!)
            Me.PartyNameBox.InActiveForeColor = System.Drawing.Color.Black
            Me.PartyNameBox.Location = New System.Drawing.Point(223, 459)
            Me.PartyNameBox.MaxValue = 999999999999999.0R
            Me.PartyNameBox.MinValue = 0R
            Me.PartyNameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.H
            Me.PartyNameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.PartyNameBox.Name = Localization.StringTable.GetString5896()
            Me.PartyNameBox.OpenHelpUp = False
            Me.PartyNameBox.PinCode = False
            Me.PartyNameBox.ReadOnly = True
            Me.PartyNameBox.Size = New System.Drawing.Size(492, 21)
            Me.PartyNameBox.TabIndex = 1
            Me.PartyNameBox.TableName = Localization.StringTable.EmptyText()
            Me.PartyNameBox.TxtSearch = Nothing
            Me.PartyNameBox.Visible = False
            '
            'MonthlyReportForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.White
            Me.ClientSize = New System.Drawing.Size(794, 517)
            Me.Controls.Add(Me.StatePanel)
            Me.Controls.Add(Me.PartyNameBox)
            Me.Controls.Add(Me.PartyLabel)
            Me.Controls.Add(Me.ProceedButton)
            Me.Controls.Add(Me.HintLabel)
            Me.Controls.Add(Me.MonthComboBox)
            Me.Controls.Add(Me.ExitButton)
            Me.Controls.Add(Me.TitleLabel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.KeyPreview = True
            Me.Name = Localization.StringTable.StringAt23179()
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            Me.StatePanel.ResumeLayout(False)
            Me.StatePanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents TitleLabel As System.Windows.Forms.Label
        Friend WithEvents HintLabel As System.Windows.Forms.Label
        Friend WithEvents MonthComboBox As System.Windows.Forms.ComboBox
        Friend WithEvents ProceedButton As System.Windows.Forms.Button
        Friend WithEvents StatePanel As System.Windows.Forms.Panel
        Friend WithEvents DetailRadio As System.Windows.Forms.RadioButton
        Friend WithEvents SemiRadio As System.Windows.Forms.RadioButton
        Friend WithEvents SummaryRadio As System.Windows.Forms.RadioButton
        Friend WithEvents PartyLabel As System.Windows.Forms.Label
        Friend WithEvents PartyNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

    End Class
End Namespace
