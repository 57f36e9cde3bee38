Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GstinVerifyForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GstinVerifyForm))
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.VerifyPanel = New System.Windows.Forms.Panel()
        Me.InactiveButton = New myGTOOL.Tools.MyButton()
        Me.GstnGrid = New System.Windows.Forms.DataGridView()
        Me.InGstnColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GstnColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TickColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoicesButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.InvoiceCountLabel = New System.Windows.Forms.Label()
        Me.ExcelButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.AllRadio = New System.Windows.Forms.RadioButton()
        Me.ValidRadio = New System.Windows.Forms.RadioButton()
        Me.InvalidRadio = New System.Windows.Forms.RadioButton()
        Me.MailButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.UpdateButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.VerifyButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.WaitLabel = New System.Windows.Forms.Label()
        Me.LoadProgress = New System.Windows.Forms.ProgressBar()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.VerifyPanel.SuspendLayout()
        CType(Me.GstnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.White
        Me.HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.GetCachedString3046(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderLabel.Name = Global.Localization.StringTable.CachedString9787()
        Me.HeaderLabel.Size = New System.Drawing.Size(634, 25)
        Me.HeaderLabel.TabIndex = 473
        Me.HeaderLabel.Text = Global.Localization.StringTable.CachedString26262()
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.Red
        Me.CloseButton.Location = New System.Drawing.Point(604, 1)
        Me.CloseButton.Name = Global.Localization.StringTable.CloseButtonName()
        Me.CloseButton.Size = New System.Drawing.Size(25, 22)
        Me.CloseButton.TabIndex = 475
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = Global.Localization.StringTable.CloseButtonText()
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'VerifyPanel
        '
        Me.VerifyPanel.BackColor = System.Drawing.Color.White
        Me.VerifyPanel.Controls.Add(Me.InactiveButton)
        Me.VerifyPanel.Controls.Add(Me.GstnGrid)
        Me.VerifyPanel.Controls.Add(Me.InvoicesButton)
        Me.VerifyPanel.Controls.Add(Me.InvoiceCountLabel)
        Me.VerifyPanel.Controls.Add(Me.ExcelButton)
        Me.VerifyPanel.Controls.Add(Me.AllRadio)
        Me.VerifyPanel.Controls.Add(Me.ValidRadio)
        Me.VerifyPanel.Controls.Add(Me.InvalidRadio)
        Me.VerifyPanel.Controls.Add(Me.MailButton)
        Me.VerifyPanel.Controls.Add(Me.UpdateButton)
        Me.VerifyPanel.Controls.Add(Me.VerifyButton)
        Me.VerifyPanel.Location = New System.Drawing.Point(-2, 25)
        Me.VerifyPanel.Name = Global.Localization.StringTable.CachedString26263()
        Me.VerifyPanel.Size = New System.Drawing.Size(636, 342)
        Me.VerifyPanel.TabIndex = 476
        '
        'InactiveButton
        '
        Me.InactiveButton.BackColor = System.Drawing.Color.White
        Me.InactiveButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InactiveButton.ForeColor = System.Drawing.Color.Maroon
        Me.InactiveButton.Location = New System.Drawing.Point(283, 298)
        Me.InactiveButton.Name = Global.Localization.StringTable.CachedString26264()
        Me.InactiveButton.Size = New System.Drawing.Size(46, 40)
        Me.InactiveButton.Style = myGTOOL.Tools.MyButton.myStyle.GoldWhite
        Me.InactiveButton.TabIndex = 840
        Me.InactiveButton.TabStop = False
        Me.InactiveButton.Text = Global.Localization.StringTable.CachedString26265()
        Me.InactiveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.InactiveButton.UseCompatibleTextRendering = True
        Me.InactiveButton.UseVisualStyleBackColor = False
        '
        'GstnGrid
        '
        Me.GstnGrid.AllowUserToAddRows = False
        Me.GstnGrid.AllowUserToDeleteRows = False
        Me.GstnGrid.AllowUserToResizeRows = False
        Me.GstnGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.GstnGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GstnGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.GstnGrid.ColumnHeadersHeight = 30
        Me.GstnGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InGstnColumn, Me.GstnColumn, Me.TickColumn, Me.NameColumn, Me.TypeColumn, Me.RegDateColumn, Me.TabIdColumn})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GstnGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.GstnGrid.EnableHeadersVisualStyles = False
        Me.GstnGrid.GridColor = System.Drawing.Color.Gainsboro
        Me.GstnGrid.Location = New System.Drawing.Point(0, 2)
        Me.GstnGrid.MultiSelect = False
        Me.GstnGrid.Name = Global.Localization.StringTable.CachedString26266()
        Me.GstnGrid.RowHeadersWidth = 15
        Me.GstnGrid.Size = New System.Drawing.Size(636, 292)
        Me.GstnGrid.TabIndex = 483
        Me.GstnGrid.TabStop = False
        '
        'InGstnColumn
        '
        Me.InGstnColumn.HeaderText = Global.Localization.StringTable.CachedString26267()
        Me.InGstnColumn.Name = Global.Localization.StringTable.CachedString26268()
        Me.InGstnColumn.ReadOnly = True
        Me.InGstnColumn.Width = 130
        '
        'GstnColumn
        '
        Me.GstnColumn.HeaderText = Global.Localization.StringTable.CachedString26269()
        Me.GstnColumn.Name = Global.Localization.StringTable.CachedString26270()
        Me.GstnColumn.Width = 130
        '
        'TickColumn
        '
        Me.TickColumn.HeaderText = Global.Localization.StringTable.GetString3865()
        Me.TickColumn.Name = Global.Localization.StringTable.CachedString26271()
        Me.TickColumn.Width = 40
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = Global.Localization.StringTable.CachedString26272()
        Me.NameColumn.Name = Global.Localization.StringTable.CachedString26273()
        Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NameColumn.Width = 250
        '
        'TypeColumn
        '
        Me.TypeColumn.HeaderText = Global.Localization.StringTable.TypeHeaderText()
        Me.TypeColumn.Name = Global.Localization.StringTable.CachedString26274()
        Me.TypeColumn.ReadOnly = True
        '
        'RegDateColumn
        '
        Me.RegDateColumn.HeaderText = Global.Localization.StringTable.CachedString26275()
        Me.RegDateColumn.Name = Global.Localization.StringTable.CachedString26276()
        Me.RegDateColumn.ReadOnly = True
        '
        'TabIdColumn
        '
        Me.TabIdColumn.HeaderText = Global.Localization.StringTable.GetString12996()
        Me.TabIdColumn.Name = Global.Localization.StringTable.CachedString26277()
        Me.TabIdColumn.ReadOnly = True
        '
        'InvoicesButton
        '
        Me.InvoicesButton.BackColor = System.Drawing.Color.White
        Me.InvoicesButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoicesButton.ForeColor = System.Drawing.Color.Black
        Me.InvoicesButton.Location = New System.Drawing.Point(332, 317)
        Me.InvoicesButton.Name = Global.Localization.StringTable.CachedString26278()
        Me.InvoicesButton.Size = New System.Drawing.Size(63, 21)
        Me.InvoicesButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GoldWhite
        Me.InvoicesButton.TabIndex = 837
        Me.InvoicesButton.TabStop = False
        Me.InvoicesButton.Text = Global.Localization.StringTable.CachedString26279()
        Me.InvoicesButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.InvoicesButton.UseCompatibleTextRendering = True
        Me.InvoicesButton.UseVisualStyleBackColor = False
        '
        'InvoiceCountLabel
        '
        Me.InvoiceCountLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InvoiceCountLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceCountLabel.ForeColor = System.Drawing.Color.Black
        Me.InvoiceCountLabel.Location = New System.Drawing.Point(337, 299)
        Me.InvoiceCountLabel.Name = Global.Localization.StringTable.GetText15660()
        Me.InvoiceCountLabel.Size = New System.Drawing.Size(53, 17)
        Me.InvoiceCountLabel.TabIndex = 836
        Me.InvoiceCountLabel.Text = Global.Localization.StringTable.GetString4535()
        Me.InvoiceCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExcelButton
        '
        Me.ExcelButton.BackColor = System.Drawing.Color.GhostWhite
        Me.ExcelButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcelButton.ForeColor = System.Drawing.Color.Black
        Me.ExcelButton.Location = New System.Drawing.Point(232, 298)
        Me.ExcelButton.Name = Global.Localization.StringTable.CachedString26280()
        Me.ExcelButton.Size = New System.Drawing.Size(47, 40)
        Me.ExcelButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GoldWhite
        Me.ExcelButton.TabIndex = 835
        Me.ExcelButton.TabStop = False
        Me.ExcelButton.Text = Global.Localization.StringTable.CachedString26281()
        Me.ExcelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ExcelButton.UseVisualStyleBackColor = False
        '
        'AllRadio
        '
        Me.AllRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.AllRadio.BackColor = System.Drawing.Color.White
        Me.AllRadio.FlatAppearance.BorderSize = 0
        Me.AllRadio.Location = New System.Drawing.Point(122, 298)
        Me.AllRadio.Name = Global.Localization.StringTable.CachedStringAt18961()
        Me.AllRadio.Size = New System.Drawing.Size(55, 40)
        Me.AllRadio.TabIndex = 832
        Me.AllRadio.Text = Global.Localization.StringTable.CachedString26282()
        Me.AllRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AllRadio.UseVisualStyleBackColor = False
        '
        'ValidRadio
        '
        Me.ValidRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.ValidRadio.BackColor = System.Drawing.Color.Honeydew
        Me.ValidRadio.FlatAppearance.BorderSize = 0
        Me.ValidRadio.Location = New System.Drawing.Point(63, 298)
        Me.ValidRadio.Name = Global.Localization.StringTable.CachedString26283()
        Me.ValidRadio.Size = New System.Drawing.Size(55, 40)
        Me.ValidRadio.TabIndex = 833
        Me.ValidRadio.Text = Global.Localization.StringTable.CachedString26284()
        Me.ValidRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidRadio.UseVisualStyleBackColor = False
        '
        'InvalidRadio
        '
        Me.InvalidRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.InvalidRadio.BackColor = System.Drawing.Color.MistyRose
        Me.InvalidRadio.Checked = True
        Me.InvalidRadio.FlatAppearance.BorderSize = 0
        Me.InvalidRadio.Location = New System.Drawing.Point(4, 298)
        Me.InvalidRadio.Name = Global.Localization.StringTable.CachedString26285()
        Me.InvalidRadio.Size = New System.Drawing.Size(55, 40)
        Me.InvalidRadio.TabIndex = 834
        Me.InvalidRadio.TabStop = True
        Me.InvalidRadio.Text = Global.Localization.StringTable.CachedString26286()
        Me.InvalidRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InvalidRadio.UseVisualStyleBackColor = False
        '
        'MailButton
        '
        Me.MailButton.BackColor = System.Drawing.Color.SeaShell
        Me.MailButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MailButton.ForeColor = System.Drawing.Color.Black
        Me.MailButton.Location = New System.Drawing.Point(181, 298)
        Me.MailButton.Name = Global.Localization.StringTable.CachedString26287()
        Me.MailButton.Size = New System.Drawing.Size(47, 40)
        Me.MailButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GoldWhite
        Me.MailButton.TabIndex = 485
        Me.MailButton.TabStop = False
        Me.MailButton.Text = Global.Localization.StringTable.CachedString26288()
        Me.MailButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MailButton.UseVisualStyleBackColor = False
        Me.MailButton.Visible = False
        '
        'UpdateButton
        '
        Me.UpdateButton.BackColor = System.Drawing.Color.LightCyan
        Me.UpdateButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateButton.ForeColor = System.Drawing.Color.Black
        Me.UpdateButton.Location = New System.Drawing.Point(538, 298)
        Me.UpdateButton.Name = Global.Localization.StringTable.CachedString26289()
        Me.UpdateButton.Size = New System.Drawing.Size(92, 40)
        Me.UpdateButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GoldWhite
        Me.UpdateButton.TabIndex = 485
        Me.UpdateButton.TabStop = False
        Me.UpdateButton.Text = Global.Localization.StringTable.CachedString26290()
        Me.UpdateButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.UpdateButton.UseVisualStyleBackColor = False
        '
        'VerifyButton
        '
        Me.VerifyButton.BackColor = System.Drawing.Color.Honeydew
        Me.VerifyButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerifyButton.ForeColor = System.Drawing.Color.Black
        Me.VerifyButton.Location = New System.Drawing.Point(438, 298)
        Me.VerifyButton.Name = Global.Localization.StringTable.CachedString26291()
        Me.VerifyButton.Size = New System.Drawing.Size(96, 40)
        Me.VerifyButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GoldWhite
        Me.VerifyButton.TabIndex = 485
        Me.VerifyButton.TabStop = False
        Me.VerifyButton.Text = Global.Localization.StringTable.CachedString26292()
        Me.VerifyButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.VerifyButton.UseVisualStyleBackColor = False
        '
        'WaitLabel
        '
        Me.WaitLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.WaitLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaitLabel.ForeColor = System.Drawing.Color.Black
        Me.WaitLabel.Location = New System.Drawing.Point(12, 4)
        Me.WaitLabel.Name = Global.Localization.StringTable.GetText3511()
        Me.WaitLabel.Size = New System.Drawing.Size(140, 15)
        Me.WaitLabel.TabIndex = 591
        Me.WaitLabel.Text = Global.Localization.StringTable.GetText3512()
        Me.WaitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WaitLabel.Visible = False
        '
        'LoadProgress
        '
        Me.LoadProgress.Location = New System.Drawing.Point(438, 3)
        Me.LoadProgress.Name = Global.Localization.StringTable.GetString911()
        Me.LoadProgress.Size = New System.Drawing.Size(160, 18)
        Me.LoadProgress.TabIndex = 590
        Me.LoadProgress.Visible = False
        '
        'CaptionLabel
        '
        Me.CaptionLabel.BackColor = System.Drawing.Color.White
        Me.CaptionLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CaptionLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.GetCachedString3046(), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CaptionLabel.Location = New System.Drawing.Point(0, 368)
        Me.CaptionLabel.Name = Global.Localization.StringTable.GetString831()
        Me.CaptionLabel.Size = New System.Drawing.Size(634, 36)
        Me.CaptionLabel.TabIndex = 477
        Me.CaptionLabel.Text = resources.GetString(Global.Localization.StringTable.LookupString16658())
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GstinVerifyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(634, 404)
        Me.ControlBox = False
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.VerifyPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.WaitLabel)
        Me.Controls.Add(Me.LoadProgress)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.Localization.StringTable.CachedString26293()
        Me.VerifyPanel.ResumeLayout(False)
        CType(Me.GstnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents VerifyPanel As System.Windows.Forms.Panel
    Friend WithEvents GstnGrid As System.Windows.Forms.DataGridView
    Friend WithEvents VerifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents UpdateButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents WaitLabel As Label
    Friend WithEvents LoadProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents AllRadio As RadioButton
    Friend WithEvents ValidRadio As RadioButton
    Friend WithEvents InvalidRadio As RadioButton
    Friend WithEvents ExcelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InvoiceCountLabel As Label
    Friend WithEvents CaptionLabel As Label
    Friend WithEvents InvoicesButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InGstnColumn As DataGridViewTextBoxColumn
    Friend WithEvents GstnColumn As DataGridViewTextBoxColumn
    Friend WithEvents TickColumn As DataGridViewCheckBoxColumn
    Friend WithEvents NameColumn As DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents RegDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents TabIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents InactiveButton As myGTOOL.Tools.MyButton
End Class
End Namespace
