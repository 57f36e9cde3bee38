Imports Localization

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DailyBookForm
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
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton
        Me.DailyBookPanel = New mySWTOOL.melraRel.PanelGridList
        Me.HintLabel = New System.Windows.Forms.Label
        Me.AltDateCheckBox = New System.Windows.Forms.CheckBox
        Me.DailyBookButton = New System.Windows.Forms.Button
        Me.ToLabel = New System.Windows.Forms.Label
        Me.ClubAccountCheckBox = New System.Windows.Forms.CheckBox
        Me.JournalToDate = New mySWTOOL.melraRel.Mydate1.MyDate
        Me.OptionsPanel = New System.Windows.Forms.Panel
        Me.StandardBookRadio = New System.Windows.Forms.RadioButton
        Me.FullBookRadio = New System.Windows.Forms.RadioButton
        Me.HalfBookRadio = New System.Windows.Forms.RadioButton
        Me.JournalFromDate = New mySWTOOL.melraRel.Mydate1.MyDate
        Me.FromLabel = New System.Windows.Forms.Label
        Me.CashComboBox = New System.Windows.Forms.ComboBox
        Me.CashLabel = New System.Windows.Forms.Label
        Me.RemarksCheckBox = New System.Windows.Forms.CheckBox
        Me.PeriodLabel = New System.Windows.Forms.Label
        Me.ToDate = New mySWTOOL.melraRel.Mydate1.MyDate
        Me.FromDate = New mySWTOOL.melraRel.Mydate1.MyDate
        Me.DateLabel = New System.Windows.Forms.Label
        Me.JvProceedButton = New System.Windows.Forms.Button
        Me.JournalRegisterPanel = New mySWTOOL.melraRel.PanelGridList
        Me.DailyBookPanel.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.JournalRegisterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.TitleFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 96
        Me.TitleLabel.Text = StringTable.GetText29894()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(StringTable.TitleFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(769, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ExitButton
        Me.ExitButton.TabIndex = 100
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'DailyBookPanel
        '
        Me.DailyBookPanel.BackColor = System.Drawing.Color.White
        Me.DailyBookPanel.Controls.Add(Me.HintLabel)
        Me.DailyBookPanel.Controls.Add(Me.AltDateCheckBox)
        Me.DailyBookPanel.Controls.Add(Me.DailyBookButton)
        Me.DailyBookPanel.Controls.Add(Me.ToLabel)
        Me.DailyBookPanel.Controls.Add(Me.ClubAccountCheckBox)
        Me.DailyBookPanel.Controls.Add(Me.JournalToDate)
        Me.DailyBookPanel.Controls.Add(Me.OptionsPanel)
        Me.DailyBookPanel.Controls.Add(Me.JournalFromDate)
        Me.DailyBookPanel.Controls.Add(Me.FromLabel)
        Me.DailyBookPanel.Controls.Add(Me.CashComboBox)
        Me.DailyBookPanel.Controls.Add(Me.CashLabel)
        Me.DailyBookPanel.DbFieldNames = Nothing
        Me.DailyBookPanel.DbPassword = StringTable.EmptyText()
        Me.DailyBookPanel.DbSourceFile = StringTable.GetStringSlot2676()
        Me.DailyBookPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Val_GDB
        Me.DailyBookPanel.DbTableName = StringTable.EmptyText()
        Me.DailyBookPanel.DesignChngOn = False
        Me.DailyBookPanel.Location = New System.Drawing.Point(3, 34)
        Me.DailyBookPanel.Name = StringTable.StringAt32550()
        Me.DailyBookPanel.SetDbFldToQry = False
        Me.DailyBookPanel.Size = New System.Drawing.Size(797, 482)
        Me.DailyBookPanel.TabIndex = 101
        Me.DailyBookPanel.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.Location = New System.Drawing.Point(47, 101)
        Me.HintLabel.Name = StringTable.GetString831()
        Me.HintLabel.Size = New System.Drawing.Size(43, 15)
        Me.HintLabel.TabIndex = 81
        Me.HintLabel.Text = StringTable.GetString4552()
        '
        'AltDateCheckBox
        '
        Me.AltDateCheckBox.AutoSize = True
        Me.AltDateCheckBox.Location = New System.Drawing.Point(113, 255)
        Me.AltDateCheckBox.Name = StringTable.StringAt32551()
        Me.AltDateCheckBox.Size = New System.Drawing.Size(82, 17)
        Me.AltDateCheckBox.TabIndex = 5
        Me.AltDateCheckBox.Text = StringTable.StringAt32552()
        Me.AltDateCheckBox.UseVisualStyleBackColor = True
        '
        'DailyBookButton
        '
        Me.DailyBookButton.BackColor = System.Drawing.Color.Honeydew
        Me.DailyBookButton.Location = New System.Drawing.Point(669, 264)
        Me.DailyBookButton.Name = StringTable.StringAt32553()
        Me.DailyBookButton.Size = New System.Drawing.Size(80, 52)
        Me.DailyBookButton.TabIndex = 7
        Me.DailyBookButton.Text = StringTable.CachedString18199()
        Me.DailyBookButton.UseVisualStyleBackColor = False
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToLabel.Location = New System.Drawing.Point(193, 212)
        Me.ToLabel.Name = StringTable.CachedString606()
        Me.ToLabel.Size = New System.Drawing.Size(21, 15)
        Me.ToLabel.TabIndex = 78
        Me.ToLabel.Text = StringTable.GetString5994()
        '
        'ClubAccountCheckBox
        '
        Me.ClubAccountCheckBox.AutoSize = True
        Me.ClubAccountCheckBox.Location = New System.Drawing.Point(113, 283)
        Me.ClubAccountCheckBox.Name = StringTable.StringAt32554()
        Me.ClubAccountCheckBox.Size = New System.Drawing.Size(113, 17)
        Me.ClubAccountCheckBox.TabIndex = 6
        Me.ClubAccountCheckBox.Text = StringTable.StringAt32555()
        Me.ClubAccountCheckBox.UseVisualStyleBackColor = True
        '
        'JournalToDate
        '
        Me.JournalToDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.JournalToDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.JournalToDate.ActiveForeColor = System.Drawing.Color.Red
        Me.JournalToDate.AllowBlank = True
        Me.JournalToDate.CalOnUp = False
        Me.JournalToDate.calVisible = True
        Me.JournalToDate.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JournalToDate.ForeColor = System.Drawing.Color.Black
        Me.JournalToDate.InActiveBackColor = System.Drawing.Color.White
        Me.JournalToDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.JournalToDate.InActiveForeColor = System.Drawing.Color.Black
        Me.JournalToDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.JournalToDate.Location = New System.Drawing.Point(230, 209)
        Me.JournalToDate.Mask = StringTable.DateMask()
        Me.JournalToDate.MaxDate = New Date(CType(0, Long))
        Me.JournalToDate.MinDate = New Date(CType(0, Long))
        Me.JournalToDate.Name = StringTable.StringAt32556()
        Me.JournalToDate.ShowCalButton = True
        Me.JournalToDate.Size = New System.Drawing.Size(65, 21)
        Me.JournalToDate.TabIndex = 4
        Me.JournalToDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.JournalToDate.ToolTipText = StringTable.DateToolTip()
        Me.JournalToDate.ValidatingType = GetType(Date)
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.White
        Me.OptionsPanel.Controls.Add(Me.StandardBookRadio)
        Me.OptionsPanel.Controls.Add(Me.FullBookRadio)
        Me.OptionsPanel.Controls.Add(Me.HalfBookRadio)
        Me.OptionsPanel.Location = New System.Drawing.Point(113, 98)
        Me.OptionsPanel.Name = StringTable.OptionsPanelName()
        Me.OptionsPanel.Size = New System.Drawing.Size(203, 93)
        Me.OptionsPanel.TabIndex = 2
        '
        'StandardBookRadio
        '
        Me.StandardBookRadio.AutoSize = True
        Me.StandardBookRadio.Location = New System.Drawing.Point(25, 63)
        Me.StandardBookRadio.Name = StringTable.StringAt32557()
        Me.StandardBookRadio.Size = New System.Drawing.Size(161, 17)
        Me.StandardBookRadio.TabIndex = 3
        Me.StandardBookRadio.Text = StringTable.StringAt32558()
        Me.StandardBookRadio.UseVisualStyleBackColor = True
        '
        'FullBookRadio
        '
        Me.FullBookRadio.AutoSize = True
        Me.FullBookRadio.Location = New System.Drawing.Point(25, 40)
        Me.FullBookRadio.Name = StringTable.StringAt32559()
        Me.FullBookRadio.Size = New System.Drawing.Size(157, 17)
        Me.FullBookRadio.TabIndex = 2
        Me.FullBookRadio.Text = StringTable.StringAt32560()
        Me.FullBookRadio.UseVisualStyleBackColor = True
        '
        'HalfBookRadio
        '
        Me.HalfBookRadio.AutoSize = True
        Me.HalfBookRadio.Checked = True
        Me.HalfBookRadio.Location = New System.Drawing.Point(25, 17)
        Me.HalfBookRadio.Name = StringTable.StringAt32561()
        Me.HalfBookRadio.Size = New System.Drawing.Size(160, 17)
        Me.HalfBookRadio.TabIndex = 1
        Me.HalfBookRadio.TabStop = True
        Me.HalfBookRadio.Text = StringTable.StringAt32562()
        Me.HalfBookRadio.UseVisualStyleBackColor = True
        '
        'JournalFromDate
        '
        Me.JournalFromDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.JournalFromDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.JournalFromDate.ActiveForeColor = System.Drawing.Color.Red
        Me.JournalFromDate.AllowBlank = True
        Me.JournalFromDate.CalOnUp = False
        Me.JournalFromDate.calVisible = True
        Me.JournalFromDate.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JournalFromDate.ForeColor = System.Drawing.Color.Black
        Me.JournalFromDate.InActiveBackColor = System.Drawing.Color.White
        Me.JournalFromDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.JournalFromDate.InActiveForeColor = System.Drawing.Color.Black
        Me.JournalFromDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.JournalFromDate.Location = New System.Drawing.Point(113, 209)
        Me.JournalFromDate.Mask = StringTable.DateMask()
        Me.JournalFromDate.MaxDate = New Date(CType(0, Long))
        Me.JournalFromDate.MinDate = New Date(CType(0, Long))
        Me.JournalFromDate.Name = StringTable.StringAt32563()
        Me.JournalFromDate.ShowCalButton = True
        Me.JournalFromDate.Size = New System.Drawing.Size(65, 21)
        Me.JournalFromDate.TabIndex = 3
        Me.JournalFromDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.JournalFromDate.ToolTipText = StringTable.DateToolTip()
        Me.JournalFromDate.ValidatingType = GetType(Date)
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromLabel.Location = New System.Drawing.Point(47, 212)
        Me.FromLabel.Name = StringTable.FromLabelName()
        Me.FromLabel.Size = New System.Drawing.Size(36, 15)
        Me.FromLabel.TabIndex = 76
        Me.FromLabel.Text = StringTable.CachedString619()
        '
        'CashComboBox
        '
        Me.CashComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CashComboBox.Font = New System.Drawing.Font(StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashComboBox.FormattingEnabled = True
        Me.CashComboBox.Location = New System.Drawing.Point(113, 59)
        Me.CashComboBox.Name = StringTable.StringAt32564()
        Me.CashComboBox.Size = New System.Drawing.Size(636, 23)
        Me.CashComboBox.TabIndex = 1
        '
        'CashLabel
        '
        Me.CashLabel.AutoSize = True
        Me.CashLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashLabel.Location = New System.Drawing.Point(47, 63)
        Me.CashLabel.Name = StringTable.StringAt32410()
        Me.CashLabel.Size = New System.Drawing.Size(54, 15)
        Me.CashLabel.TabIndex = 80
        Me.CashLabel.Text = StringTable.LazyString2100()
        '
        'RemarksCheckBox
        '
        Me.RemarksCheckBox.AutoSize = True
        Me.RemarksCheckBox.Location = New System.Drawing.Point(335, 146)
        Me.RemarksCheckBox.Name = StringTable.LazyStringAt32225()
        Me.RemarksCheckBox.Size = New System.Drawing.Size(101, 17)
        Me.RemarksCheckBox.TabIndex = 3
        Me.RemarksCheckBox.Text = StringTable.LazyStringAt32226()
        Me.RemarksCheckBox.UseVisualStyleBackColor = True
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSize = True
        Me.PeriodLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PeriodLabel.Location = New System.Drawing.Point(416, 104)
        Me.PeriodLabel.Name = StringTable.PeriodLabelName()
        Me.PeriodLabel.Size = New System.Drawing.Size(21, 15)
        Me.PeriodLabel.TabIndex = 78
        Me.PeriodLabel.Text = StringTable.GetString5994()
        '
        'ToDate
        '
        Me.ToDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.ToDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.ToDate.ActiveForeColor = System.Drawing.Color.Red
        Me.ToDate.AllowBlank = True
        Me.ToDate.CalOnUp = False
        Me.ToDate.calVisible = True
        Me.ToDate.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDate.ForeColor = System.Drawing.Color.Black
        Me.ToDate.InActiveBackColor = System.Drawing.Color.White
        Me.ToDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.ToDate.InActiveForeColor = System.Drawing.Color.Black
        Me.ToDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.ToDate.Location = New System.Drawing.Point(443, 101)
        Me.ToDate.Mask = StringTable.DateMask()
        Me.ToDate.MaxDate = New Date(CType(0, Long))
        Me.ToDate.MinDate = New Date(CType(0, Long))
        Me.ToDate.Name = StringTable.GetCachedString2686()
        Me.ToDate.ShowCalButton = True
        Me.ToDate.Size = New System.Drawing.Size(65, 21)
        Me.ToDate.TabIndex = 2
        Me.ToDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.ToDate.ToolTipText = StringTable.DateToolTip()
        Me.ToDate.ValidatingType = GetType(Date)
        '
        'FromDate
        '
        Me.FromDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.FromDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.FromDate.ActiveForeColor = System.Drawing.Color.Red
        Me.FromDate.AllowBlank = True
        Me.FromDate.CalOnUp = False
        Me.FromDate.calVisible = True
        Me.FromDate.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromDate.ForeColor = System.Drawing.Color.Black
        Me.FromDate.InActiveBackColor = System.Drawing.Color.White
        Me.FromDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.FromDate.InActiveForeColor = System.Drawing.Color.Black
        Me.FromDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.FromDate.Location = New System.Drawing.Point(335, 101)
        Me.FromDate.Mask = StringTable.DateMask()
        Me.FromDate.MaxDate = New Date(CType(0, Long))
        Me.FromDate.MinDate = New Date(CType(0, Long))
        Me.FromDate.Name = StringTable.GetCachedString2685()
        Me.FromDate.ShowCalButton = True
        Me.FromDate.Size = New System.Drawing.Size(65, 21)
        Me.FromDate.TabIndex = 1
        Me.FromDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.FromDate.ToolTipText = StringTable.DateToolTip()
        Me.FromDate.ValidatingType = GetType(Date)
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(238, 104)
        Me.DateLabel.Name = StringTable.CachedString615()
        Me.DateLabel.Size = New System.Drawing.Size(81, 15)
        Me.DateLabel.TabIndex = 76
        Me.DateLabel.Text = StringTable.StringAt32565()
        '
        'JvProceedButton
        '
        Me.JvProceedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JvProceedButton.Location = New System.Drawing.Point(514, 194)
        Me.JvProceedButton.Name = StringTable.StringAt32566()
        Me.JvProceedButton.Size = New System.Drawing.Size(83, 52)
        Me.JvProceedButton.TabIndex = 4
        Me.JvProceedButton.Text = StringTable.LookupString17297()
        Me.JvProceedButton.UseVisualStyleBackColor = False
        '
        'JournalRegisterPanel
        '
        Me.JournalRegisterPanel.BackColor = System.Drawing.Color.Beige
        Me.JournalRegisterPanel.Controls.Add(Me.DateLabel)
        Me.JournalRegisterPanel.Controls.Add(Me.FromDate)
        Me.JournalRegisterPanel.Controls.Add(Me.ToDate)
        Me.JournalRegisterPanel.Controls.Add(Me.PeriodLabel)
        Me.JournalRegisterPanel.Controls.Add(Me.RemarksCheckBox)
        Me.JournalRegisterPanel.Controls.Add(Me.JvProceedButton)
        Me.JournalRegisterPanel.DbFieldNames = Nothing
        Me.JournalRegisterPanel.DbPassword = StringTable.EmptyText()
        Me.JournalRegisterPanel.DbSourceFile = StringTable.GetStringSlot2676()
        Me.JournalRegisterPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Val_GDB
        Me.JournalRegisterPanel.DbTableName = StringTable.EmptyText()
        Me.JournalRegisterPanel.DesignChngOn = False
        Me.JournalRegisterPanel.Location = New System.Drawing.Point(2, 34)
        Me.JournalRegisterPanel.Name = StringTable.StringAt32567()
        Me.JournalRegisterPanel.SetDbFldToQry = False
        Me.JournalRegisterPanel.Size = New System.Drawing.Size(798, 482)
        Me.JournalRegisterPanel.TabIndex = 102
        '
        'DailyBookForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DailyBookPanel)
        Me.Controls.Add(Me.JournalRegisterPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.StringAt32568()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.DailyBookPanel.ResumeLayout(False)
        Me.DailyBookPanel.PerformLayout()
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.JournalRegisterPanel.ResumeLayout(False)
        Me.JournalRegisterPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DailyBookPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents JvProceedButton As System.Windows.Forms.Button
    Friend WithEvents PeriodLabel As System.Windows.Forms.Label
    Friend WithEvents ToDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents FromDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents RemarksCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CashComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CashLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents StandardBookRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FullBookRadio As System.Windows.Forms.RadioButton
    Friend WithEvents HalfBookRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ClubAccountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents JournalRegisterPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents JournalToDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents JournalFromDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents DailyBookButton As System.Windows.Forms.Button
    Friend WithEvents AltDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HintLabel As System.Windows.Forms.Label
End Class
End Namespace
