' Lays out a borderless 800x517 report form with two overlapping areas. The first is a selection
' panel holding the totalling/balance choice, the account/standard form choice, the whole-account
' or up-to-date range, a group checkbox and a proceed button. The second is a hidden results panel
' with a read-only six-column debit/credit grid and Excel and print buttons. Every text, control
' name and font family comes from Localization.StringTable.
Imports System.ComponentModel
Imports Localization.StringTable
Imports myGTOOL.tr_cal
Imports mySWTOOL
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm7
    Inherits System.Windows.Forms.Form

    Dim EMode As Boolean = True
    Dim blnInvType As Boolean = False
    Public Sub New()
        ' This call is required by the designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only when disposing is True, that is, on an explicit Dispose
        ' call and not during finalization.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's own cleanup still
        ' happens when _components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me._titleLabel = New System.Windows.Forms.Label()
        Me._exitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me._ledgerAccountList = New mySWTOOL.melraRel.PanelGridList()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me._proceedButton = New System.Windows.Forms.Button()
        Me._dateRangePanel = New System.Windows.Forms.Panel()
        Me._dateTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me._radioUpToDate = New System.Windows.Forms.RadioButton()
        Me._radioWholeAccount = New System.Windows.Forms.RadioButton()
        Me._optionsPanel = New System.Windows.Forms.Panel()
        Me._balanceRadio = New System.Windows.Forms.RadioButton()
        Me._balanceFormPanel = New System.Windows.Forms.Panel()
        Me._standardFormRadio = New System.Windows.Forms.RadioButton()
        Me._accountFormRadio = New System.Windows.Forms.RadioButton()
        Me._totallingRadio = New System.Windows.Forms.RadioButton()
        Me._gridPanel = New System.Windows.Forms.Panel()
        Me._excelButton = New System.Windows.Forms.Button()
        Me._printButton = New System.Windows.Forms.Button()
        Me._reportGrid = New System.Windows.Forms.DataGridView()
        Me._debitDescColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._debitAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._creditDescColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._creditAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._debitSerialColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._creditSerialColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._ledgerAccountList.SuspendLayout()
        Me._dateRangePanel.SuspendLayout()
        Me._optionsPanel.SuspendLayout()
        Me._balanceFormPanel.SuspendLayout()
        Me._gridPanel.SuspendLayout()
        CType(Me._reportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_titleLabel
        '
        Me._titleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me._titleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me._titleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._titleLabel.ForeColor = System.Drawing.Color.Navy
        Me._titleLabel.Location = New System.Drawing.Point(0, 0)
        Me._titleLabel.Name = Localization.StringTable.TitleLabelName()
        Me._titleLabel.Size = New System.Drawing.Size(800, 30)
        Me._titleLabel.TabIndex = 96
        Me._titleLabel.Text = Localization.StringTable.StringAt32799()
        Me._titleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_exitButton
        '
        Me._exitButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me._exitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me._exitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me._exitButton.FlatAppearance.BorderSize = 0
        Me._exitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._exitButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._exitButton.ForeColor = System.Drawing.Color.Red
        Me._exitButton.Location = New System.Drawing.Point(768, 3)
        Me._exitButton.Margin = New System.Windows.Forms.Padding(0)
        Me._exitButton.Name = Localization.StringTable.ExitButtonName()
        Me._exitButton.Size = New System.Drawing.Size(26, 26)
        Me._exitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me._exitButton.TabIndex = 100
        Me._exitButton.TabStop = False
        Me._exitButton.Text = Localization.StringTable.ExitButtonText()
        Me._exitButton.UseVisualStyleBackColor = False
        '
        '_ledgerAccountList
        '
        Me._ledgerAccountList.BackColor = System.Drawing.Color.White
        Me._ledgerAccountList.Controls.Add(Me.chkGroup)
        Me._ledgerAccountList.Controls.Add(Me._proceedButton)
        Me._ledgerAccountList.Controls.Add(Me._dateRangePanel)
        Me._ledgerAccountList.Controls.Add(Me._optionsPanel)
        Me._ledgerAccountList.DbFieldNames = Nothing
        Me._ledgerAccountList.DbPassword = Localization.StringTable.DbDefaultValue()
        Me._ledgerAccountList.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me._ledgerAccountList.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me._ledgerAccountList.DbTableName = Localization.StringTable.DbDefaultValue()
        Me._ledgerAccountList.DesignChngOn = False
        Me._ledgerAccountList.Location = New System.Drawing.Point(3, 34)
        Me._ledgerAccountList.Name = Localization.StringTable.CachedString18390()
        Me._ledgerAccountList.SetDbFldToQry = False
        Me._ledgerAccountList.Size = New System.Drawing.Size(797, 483)
        Me._ledgerAccountList.TabIndex = 101
        '
        'chkGroup
        '
        Me.chkGroup.AutoSize = True
        Me.chkGroup.Location = New System.Drawing.Point(518, 184)
        Me.chkGroup.Name = Localization.StringTable.StringAt32800()
        Me.chkGroup.Size = New System.Drawing.Size(95, 17)
        Me.chkGroup.TabIndex = 5
        Me.chkGroup.Text = Localization.StringTable.StringAt32801()
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        '_proceedButton
        '
        Me._proceedButton.BackColor = System.Drawing.Color.Honeydew
        Me._proceedButton.Location = New System.Drawing.Point(593, 249)
        Me._proceedButton.Name = Localization.StringTable.CachedString695()
        Me._proceedButton.Size = New System.Drawing.Size(104, 59)
        Me._proceedButton.TabIndex = 4
        Me._proceedButton.Text = Localization.StringTable.CachedString18199()
        Me._proceedButton.UseVisualStyleBackColor = False
        '
        '_dateRangePanel
        '
        Me._dateRangePanel.BackColor = System.Drawing.Color.GhostWhite
        Me._dateRangePanel.Controls.Add(Me._dateTo)
        Me._dateRangePanel.Controls.Add(Me._radioUpToDate)
        Me._dateRangePanel.Controls.Add(Me._radioWholeAccount)
        Me._dateRangePanel.Location = New System.Drawing.Point(211, 217)
        Me._dateRangePanel.Name = Localization.StringTable.LazyString2032()
        Me._dateRangePanel.Size = New System.Drawing.Size(301, 62)
        Me._dateRangePanel.TabIndex = 3
        '
        '_dateTo
        '
        Me._dateTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me._dateTo.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me._dateTo.ActiveForeColor = System.Drawing.Color.Red
        Me._dateTo.AllowBlank = True
        Me._dateTo.CalOnUp = False
        Me._dateTo.calVisible = True
        Me._dateTo.Font = New System.Drawing.Font(Localization.StringTable.DateBoxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._dateTo.ForeColor = System.Drawing.Color.Black
        Me._dateTo.InActiveBackColor = System.Drawing.Color.White
        Me._dateTo.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me._dateTo.InActiveForeColor = System.Drawing.Color.Black
        Me._dateTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me._dateTo.Location = New System.Drawing.Point(95, 32)
        Me._dateTo.Mask = Localization.StringTable.DateMask()
        Me._dateTo.MaxDate = New Date(0L)
        Me._dateTo.MinDate = New Date(0L)
        Me._dateTo.Name = Localization.StringTable.GetCachedString2686()
        Me._dateTo.ShowCalButton = True
        Me._dateTo.Size = New System.Drawing.Size(65, 21)
        Me._dateTo.TabIndex = 3
        Me._dateTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me._dateTo.ToolTipText = Localization.StringTable.DateToolTip()
        Me._dateTo.ValidatingType = GetType(Date)
        '
        '_radioUpToDate
        '
        Me._radioUpToDate.AutoSize = True
        Me._radioUpToDate.Location = New System.Drawing.Point(15, 32)
        Me._radioUpToDate.Name = Localization.StringTable.StringAt32802()
        Me._radioUpToDate.Size = New System.Drawing.Size(74, 17)
        Me._radioUpToDate.TabIndex = 2
        Me._radioUpToDate.Text = Localization.StringTable.StringAt32803()
        Me._radioUpToDate.UseVisualStyleBackColor = True
        '
        '_radioWholeAccount
        '
        Me._radioWholeAccount.AutoSize = True
        Me._radioWholeAccount.Checked = True
        Me._radioWholeAccount.Location = New System.Drawing.Point(15, 9)
        Me._radioWholeAccount.Name = Localization.StringTable.StringAt32804()
        Me._radioWholeAccount.Size = New System.Drawing.Size(138, 17)
        Me._radioWholeAccount.TabIndex = 1
        Me._radioWholeAccount.TabStop = True
        Me._radioWholeAccount.Text = Localization.StringTable.StringAt32805()
        Me._radioWholeAccount.UseVisualStyleBackColor = True
        '
        '_optionsPanel
        '
        Me._optionsPanel.BackColor = System.Drawing.Color.GhostWhite
        Me._optionsPanel.Controls.Add(Me._balanceRadio)
        Me._optionsPanel.Controls.Add(Me._balanceFormPanel)
        Me._optionsPanel.Controls.Add(Me._totallingRadio)
        Me._optionsPanel.Location = New System.Drawing.Point(211, 91)
        Me._optionsPanel.Name = Localization.StringTable.OptionsPanelName()
        Me._optionsPanel.Size = New System.Drawing.Size(301, 110)
        Me._optionsPanel.TabIndex = 1
        '
        '_balanceRadio
        '
        Me._balanceRadio.AutoSize = True
        Me._balanceRadio.Location = New System.Drawing.Point(15, 35)
        Me._balanceRadio.Name = Localization.StringTable.ResourceString14140()
        Me._balanceRadio.Size = New System.Drawing.Size(103, 17)
        Me._balanceRadio.TabIndex = 2
        Me._balanceRadio.Text = Localization.StringTable.StringAt32806()
        Me._balanceRadio.UseVisualStyleBackColor = True
        '
        '_balanceFormPanel
        '
        Me._balanceFormPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me._balanceFormPanel.Controls.Add(Me._standardFormRadio)
        Me._balanceFormPanel.Controls.Add(Me._accountFormRadio)
        Me._balanceFormPanel.Location = New System.Drawing.Point(133, 35)
        Me._balanceFormPanel.Name = Localization.StringTable.StringAt32807()
        Me._balanceFormPanel.Size = New System.Drawing.Size(127, 62)
        Me._balanceFormPanel.TabIndex = 2
        '
        '_standardFormRadio
        '
        Me._standardFormRadio.AutoSize = True
        Me._standardFormRadio.Location = New System.Drawing.Point(16, 35)
        Me._standardFormRadio.Name = Localization.StringTable.StringAt32808()
        Me._standardFormRadio.Size = New System.Drawing.Size(94, 17)
        Me._standardFormRadio.TabIndex = 2
        Me._standardFormRadio.Text = Localization.StringTable.StringAt32809()
        Me._standardFormRadio.UseVisualStyleBackColor = True
        '
        '_accountFormRadio
        '
        Me._accountFormRadio.AutoSize = True
        Me._accountFormRadio.Checked = True
        Me._accountFormRadio.Location = New System.Drawing.Point(16, 12)
        Me._accountFormRadio.Name = Localization.StringTable.StringAt32810()
        Me._accountFormRadio.Size = New System.Drawing.Size(105, 17)
        Me._accountFormRadio.TabIndex = 1
        Me._accountFormRadio.TabStop = True
        Me._accountFormRadio.Text = Localization.StringTable.StringAt32811()
        Me._accountFormRadio.UseVisualStyleBackColor = True
        '
        '_totallingRadio
        '
        Me._totallingRadio.AutoSize = True
        Me._totallingRadio.Checked = True
        Me._totallingRadio.Location = New System.Drawing.Point(14, 12)
        Me._totallingRadio.Name = Localization.StringTable.StringAt32812()
        Me._totallingRadio.Size = New System.Drawing.Size(104, 17)
        Me._totallingRadio.TabIndex = 1
        Me._totallingRadio.TabStop = True
        Me._totallingRadio.Text = Localization.StringTable.StringAt32813()
        Me._totallingRadio.UseVisualStyleBackColor = True
        '
        '_gridPanel
        '
        Me._gridPanel.BackColor = System.Drawing.Color.White
        Me._gridPanel.Controls.Add(Me._excelButton)
        Me._gridPanel.Controls.Add(Me._printButton)
        Me._gridPanel.Controls.Add(Me._reportGrid)
        Me._gridPanel.Location = New System.Drawing.Point(1, 33)
        Me._gridPanel.Name = Localization.StringTable.CachedString689()
        Me._gridPanel.Size = New System.Drawing.Size(799, 482)
        Me._gridPanel.TabIndex = 104
        Me._gridPanel.Visible = False
        '
        '_excelButton
        '
        Me._excelButton.BackColor = System.Drawing.Color.Azure
        Me._excelButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._excelButton.Location = New System.Drawing.Point(662, 438)
        Me._excelButton.Name = Localization.StringTable.CachedString18102()
        Me._excelButton.Size = New System.Drawing.Size(62, 40)
        Me._excelButton.TabIndex = 273
        Me._excelButton.Text = Localization.StringTable.StringAt32814()
        Me._excelButton.UseVisualStyleBackColor = False
        '
        '_printButton
        '
        Me._printButton.BackColor = System.Drawing.Color.Azure
        Me._printButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._printButton.Location = New System.Drawing.Point(730, 438)
        Me._printButton.Name = Localization.StringTable.GetCachedString2716()
        Me._printButton.Size = New System.Drawing.Size(62, 40)
        Me._printButton.TabIndex = 272
        Me._printButton.Text = Localization.StringTable.StringAt32815()
        Me._printButton.UseVisualStyleBackColor = False
        '
        '_reportGrid
        '
        Me._reportGrid.AllowUserToAddRows = False
        Me._reportGrid.AllowUserToResizeRows = False
        Me._reportGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me._reportGrid.BackgroundColor = System.Drawing.Color.White
        Me._reportGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._debitDescColumn, Me._debitAmountColumn, Me._creditDescColumn, Me._creditAmountColumn, Me._debitSerialColumn, Me._creditSerialColumn})
        Me._reportGrid.Location = New System.Drawing.Point(2, 4)
        Me._reportGrid.MultiSelect = False
        Me._reportGrid.Name = Localization.StringTable.StringAt32816()
        Me._reportGrid.ReadOnly = True
        Me._reportGrid.RowHeadersWidth = 10
        Me._reportGrid.RowTemplate.Height = 18
        Me._reportGrid.Size = New System.Drawing.Size(795, 432)
        Me._reportGrid.TabIndex = 1
        '
        '_debitDescColumn
        '
        Me._debitDescColumn.HeaderText = Localization.StringTable.GetString942()
        Me._debitDescColumn.Name = Localization.StringTable.StringAt32817()
        Me._debitDescColumn.ReadOnly = True
        Me._debitDescColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me._debitDescColumn.Width = 280
        '
        '_debitAmountColumn
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me._debitAmountColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me._debitAmountColumn.HeaderText = Localization.StringTable.CachedString15091()
        Me._debitAmountColumn.Name = Localization.StringTable.StringAt32818()
        Me._debitAmountColumn.ReadOnly = True
        Me._debitAmountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '_creditDescColumn
        '
        Me._creditDescColumn.HeaderText = Localization.StringTable.GetString942()
        Me._creditDescColumn.Name = Localization.StringTable.StringAt32819()
        Me._creditDescColumn.ReadOnly = True
        Me._creditDescColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me._creditDescColumn.Width = 280
        '
        '_creditAmountColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me._creditAmountColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me._creditAmountColumn.HeaderText = Localization.StringTable.StringAt6412()
        Me._creditAmountColumn.Name = Localization.StringTable.StringAt32820()
        Me._creditAmountColumn.ReadOnly = True
        Me._creditAmountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '_debitSerialColumn
        '
        Me._debitSerialColumn.HeaderText = Localization.StringTable.StringAt32821()
        Me._debitSerialColumn.Name = Localization.StringTable.StringAt32822()
        Me._debitSerialColumn.ReadOnly = True
        Me._debitSerialColumn.Visible = False
        '
        '_creditSerialColumn
        '
        Me._creditSerialColumn.HeaderText = Localization.StringTable.StringAt32823()
        Me._creditSerialColumn.Name = Localization.StringTable.StringAt32824()
        Me._creditSerialColumn.ReadOnly = True
        Me._creditSerialColumn.Visible = False
        '
        'ReportForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me._exitButton)
        Me.Controls.Add(Me._titleLabel)
        Me.Controls.Add(Me._ledgerAccountList)
        Me.Controls.Add(Me._gridPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LazyString25914()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me._ledgerAccountList.ResumeLayout(False)
        Me._ledgerAccountList.PerformLayout()
        Me._dateRangePanel.ResumeLayout(False)
        Me._dateRangePanel.PerformLayout()
        Me._optionsPanel.ResumeLayout(False)
        Me._optionsPanel.PerformLayout()
        Me._balanceFormPanel.ResumeLayout(False)
        Me._balanceFormPanel.PerformLayout()
        Me._gridPanel.ResumeLayout(False)
        CType(Me._reportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' TabStop is False, so tabbing through the form never lands on this close button.
    ''' </summary>
    Friend WithEvents _exitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _ledgerAccountList As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _proceedButton As Button
    Friend WithEvents _optionsPanel As Panel
    Friend WithEvents _balanceRadio As RadioButton
    ''' <summary>
    ''' This starts checked, while the nested account-form radio is also checked, so each radio
    ''' group has a default.
    ''' </summary>
    Friend WithEvents _totallingRadio As RadioButton
    ''' <summary>
    ''' Radio buttons group by their parent control, so the account/standard pair in this nested
    ''' panel toggles apart from the totalling/balance pair.
    ''' </summary>
    Friend WithEvents _balanceFormPanel As Panel
    Friend WithEvents _standardFormRadio As RadioButton
    Friend WithEvents _accountFormRadio As RadioButton
    Friend WithEvents _dateRangePanel As Panel
    Friend WithEvents _radioUpToDate As RadioButton
    ''' <summary>
    ''' This starts checked, so the blank-allowed date box is not the default range.
    ''' </summary>
    Friend WithEvents _radioWholeAccount As RadioButton
    Friend WithEvents _dateTo As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' This panel starts hidden and covers almost exactly the bounds of the account list, so
    ''' showing it replaces the selection area.
    ''' </summary>
    Friend WithEvents _gridPanel As Panel
    Friend WithEvents _printButton As Button
    ''' <summary>
    ''' The grid is read-only, allows no added rows and allows one selection at a time. Each row's
    ''' height grows to fit its cells.
    ''' </summary>
    Friend WithEvents _reportGrid As DataGridView
    Friend WithEvents _excelButton As Button
    Friend WithEvents _titleLabel As Label
    ''' <summary>
    ''' Every column is unsortable; sorting would reorder each row's debit and credit sides
    ''' together.
    ''' </summary>
    Friend WithEvents _debitDescColumn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Both amount columns are right-aligned, each through its own cell style object.
    ''' </summary>
    Friend WithEvents _debitAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _creditDescColumn As DataGridViewTextBoxColumn
    Friend WithEvents _creditAmountColumn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The two serial columns are hidden, so their values stay in the rows without being displayed.
    ''' </summary>
    Friend WithEvents _debitSerialColumn As DataGridViewTextBoxColumn
    Friend WithEvents _creditSerialColumn As DataGridViewTextBoxColumn
    Friend WithEvents chkGroup As CheckBox
End Class
End Namespace
