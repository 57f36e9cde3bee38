' Lays out a borderless 800 by 517 window whose control names and captions all come from
' StringTable in the Localization namespace. InitializeComponent builds two panels. ImportPanel
' holds a path box with a browse button, a format drop-down, a range-start box, and format and
' proceed buttons. GridPanel starts hidden and holds a record grid with back and import buttons
' and a remove-old checkbox. Each panel suspends layout while its children are added and resumes
' afterwards, and the grid's setup is wrapped in BeginInit and EndInit. KeyPreview is on, so the
' form gets key presses before the focused control does.
Imports Localization

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run before the constructor body, so this StringTable call happens before
    ''' InitializeComponent, while no control exists yet.
    ''' </summary>
    Public CurrentMode As String = StringTable.CachedString700()
    Private ColumnValues As ArrayList
    ''' <summary>
    ''' These boxed Integer values form three runs: 1 to 18, 2 to 14, and 2 to 26. Values repeat
    ''' across runs, so a value alone does not identify one field. Comparing two of them with Is
    ''' checks the boxes, not the numbers.
    ''' </summary>
    Private ReadOnly ColumnSlot01 As Object = 1
    Private ReadOnly ColumnKeyB As Object = 2
    Private ReadOnly ColumnKeyC As Object = 3
    Private ReadOnly ColumnKeyD As Object = 4
    Private ReadOnly ColumnKeyE As Object = 5
    Private ReadOnly ColumnKeyF As Object = 6
    Private ReadOnly ColumnKeyG As Object = 7
    Private ReadOnly ColumnKeyH As Object = 8
    Private ReadOnly ColumnKeyI As Object = 9
    Private ReadOnly ColumnKeyJ As Object = 10
    Private ReadOnly ColumnKeyK As Object = 11
    Private ReadOnly ColumnKeyL As Object = 12
    Private ReadOnly ColumnKeyM As Object = 13
    Private ReadOnly ColumnKeyN As Object = 14
    Private ReadOnly ColumnKeyO As Object = 15
    Private ReadOnly ColumnKeyP As Object = 16
    Private ReadOnly ColumnKeyQ As Object = 17
    Private ReadOnly ColumnKeyR As Object = 18
    ''' <summary>
    ''' The second run restarts at 2 here and climbs to 14 at ColumnSlot31, so ColumnKeyB and
    ''' ColumnSlot19 both hold 2 in separate boxes.
    ''' </summary>
    Private ReadOnly ColumnSlot19 As Object = 2
    Private ReadOnly ColumnSlot20 As Object = 3
    Private ReadOnly ColumnSlot21 As Object = 4
    Private ReadOnly ColumnSlot22 As Object = 5
    Private ReadOnly ColumnSlot23 As Object = 6
    Private ReadOnly ColumnSlot24 As Object = 7
    Private ReadOnly ColumnSlot25 As Object = 8
    Private ReadOnly ColumnSlot26 As Object = 9
    Private ReadOnly ColumnSlot27 As Object = 10
    Private ReadOnly ColumnSlot28 As Object = 11
    Private ReadOnly ColumnSlot29 As Object = 12
    Private ReadOnly ColumnSlot30 As Object = 13
    Private ReadOnly ColumnSlot31 As Object = 14
    ''' <summary>
    ''' The third run restarts at 2 and climbs by one per field to 26 at ColumnSlot56.
    ''' </summary>
    Private ReadOnly ColumnSlot32 As Object = 2
    Private ReadOnly ColumnSlot33 As Object = 3
    Private ReadOnly ColumnSlot34 As Object = 4
    Private ReadOnly ColumnSlot35 As Object = 5
    Private ReadOnly ColumnSlot36 As Object = 6
    Private ReadOnly ColumnSlot37 As Object = 7
    Private ReadOnly ColumnSlot38 As Object = 8
    Private ReadOnly ColumnSlot39 As Object = 9
    Private ReadOnly ColumnSlot40 As Object = 10
    Private ReadOnly ColumnSlot41 As Object = 11
    Private ReadOnly ColumnSlot42 As Object = 12
    Private ReadOnly ColumnSlot43 As Object = 13
    Private ReadOnly ColumnSlot44 As Object = 14
    Private ReadOnly ColumnSlot45 As Object = 15
    Private ReadOnly ColumnSlot46 As Object = 16
    Private ReadOnly ColumnSlot47 As Object = 17
    ''' <summary>
    ''' Holds 18 in the third run, between ColumnSlot47 (17) and ColumnSlot49 (19).
    ''' </summary>
    Private ReadOnly _syncRoot As Object = 18
    Private ReadOnly ColumnSlot49 As Object = 19
    Private ReadOnly ColumnSlot50 As Object = 20
    Private ReadOnly ColumnSlot51 As Object = 21
    Private ReadOnly ColumnSlot52 As Object = 22
    Private ReadOnly ColumnSlot53 As Object = 23
    Private ReadOnly ColumnSlot54 As Object = 24
    Private ReadOnly ColumnSlot55 As Object = 25
    Private ReadOnly ColumnSlot56 As Object = 26
    Public Endpoints As String()

    ''' <summary>
    ''' Every control field is created inside InitializeComponent and is Nothing until it returns,
    ''' so any code that touches a control must run after this call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose; when disposing is False, only the
        ' base call runs.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base Dispose also disposes the child controls that InitializeComponent adds.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.BrowseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.InvalidOtherLabel = New System.Windows.Forms.Label()
        Me.ImportPathBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ImportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.RangeStartBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FormatButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FormatComboBox = New System.Windows.Forms.ComboBox()
        Me.FormatLabel = New System.Windows.Forms.Label()
        Me.RecordGrid = New System.Windows.Forms.DataGridView()
        Me.GridPanel = New System.Windows.Forms.Panel()
        Me.RemoveOldCheckBox = New System.Windows.Forms.CheckBox()
        Me.ImportBackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ProceedButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ImportPanel = New System.Windows.Forms.Panel()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridPanel.SuspendLayout()
        Me.ImportPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(770, 2)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.ExitButton.TabIndex = 102
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 101
        Me.TitleLabel.Text = StringTable.DecodedText3105()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.AliceBlue
        Me.BrowseButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseButton.FlatAppearance.BorderSize = 3
        Me.BrowseButton.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseButton.Location = New System.Drawing.Point(538, 6)
        Me.BrowseButton.Name = StringTable.StringEntry10854()
        Me.BrowseButton.Size = New System.Drawing.Size(26, 20)
        Me.BrowseButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BrowseButton.TabIndex = 337
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = StringTable.GetString4535()
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'InvalidOtherLabel
        '
        Me.InvalidOtherLabel.AutoSize = True
        Me.InvalidOtherLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InvalidOtherLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvalidOtherLabel.ForeColor = System.Drawing.Color.Black
        Me.InvalidOtherLabel.Location = New System.Drawing.Point(55, 9)
        Me.InvalidOtherLabel.Name = StringTable.InvalidOtherLabelName()
        Me.InvalidOtherLabel.Size = New System.Drawing.Size(96, 15)
        Me.InvalidOtherLabel.TabIndex = 338
        Me.InvalidOtherLabel.Text = StringTable.StringEntry10855()
        '
        'ImportPathBox
        '
        Me.ImportPathBox.ActiveBackColor = System.Drawing.Color.Yellow
        Me.ImportPathBox.ActiveFont = New System.Drawing.Font(StringTable.TertiaryFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.ImportPathBox.ActiveForeColor = System.Drawing.Color.Red
        Me.ImportPathBox.AllowHelp = False
        Me.ImportPathBox.AllowsNegative = False
        Me.ImportPathBox.AllowsSpaces = True
        Me.ImportPathBox.AllowType = True
        Me.ImportPathBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.ImportPathBox.CharCase = True
        Me.ImportPathBox.conStr = Nothing
        Me.ImportPathBox.DecimalsPlaces = CType(0, Short)
        Me.ImportPathBox.EnableHelpButton = False
        Me.ImportPathBox.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportPathBox.ForeColor = System.Drawing.Color.Black
        Me.ImportPathBox.HasParentCntrl = True
        Me.ImportPathBox.HelpFieldName = StringTable.BlankString()
        Me.ImportPathBox.HelpImage = Nothing
        Me.ImportPathBox.HelpKeyField = StringTable.BlankString()
        Me.ImportPathBox.InActiveBackColor = System.Drawing.Color.White
        Me.ImportPathBox.InActiveFont = New System.Drawing.Font(StringTable.TertiaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportPathBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ImportPathBox.Location = New System.Drawing.Point(170, 6)
        Me.ImportPathBox.MaxLength = 200
        Me.ImportPathBox.MaxValue = 25.0R
        Me.ImportPathBox.MinValue = 0.0R
        Me.ImportPathBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Description
        Me.ImportPathBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.generic_phone_no
        Me.ImportPathBox.Name = StringTable.StringEntry10856()
        Me.ImportPathBox.OpenHelpUp = False
        Me.ImportPathBox.PinCode = False
        Me.ImportPathBox.Size = New System.Drawing.Size(362, 20)
        Me.ImportPathBox.TabIndex = 1
        Me.ImportPathBox.TableName = StringTable.BlankString()
        '
        'ImportButton
        '
        Me.ImportButton.BackColor = System.Drawing.Color.White
        Me.ImportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ImportButton.FlatAppearance.BorderSize = 2
        Me.ImportButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportButton.ForeColor = System.Drawing.Color.Maroon
        Me.ImportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportButton.ImageKey = StringTable.DefaultImageKey()
        Me.ImportButton.Location = New System.Drawing.Point(718, 362)
        Me.ImportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ImportButton.Name = StringTable.GetCachedString2718()
        Me.ImportButton.Size = New System.Drawing.Size(70, 26)
        Me.ImportButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.ImportButton.TabIndex = 50
        Me.ImportButton.Text = StringTable.DecodedText3105()
        Me.ImportButton.UseVisualStyleBackColor = False
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(55, 62)
        Me.FirstLabel.Name = StringTable.GetString831()
        Me.FirstLabel.Size = New System.Drawing.Size(99, 15)
        Me.FirstLabel.TabIndex = 342
        Me.FirstLabel.Text = StringTable.StringEntry10857()
        '
        'RangeStartBox
        '
        Me.RangeStartBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RangeStartBox.ActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.RangeStartBox.ActiveForeColor = System.Drawing.Color.Black
        Me.RangeStartBox.AllowHelp = False
        Me.RangeStartBox.AllowsNegative = False
        Me.RangeStartBox.AllowsSpaces = True
        Me.RangeStartBox.AllowType = False
        Me.RangeStartBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.RangeStartBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RangeStartBox.CharCase = False
        Me.RangeStartBox.conStr = Nothing
        Me.RangeStartBox.DecimalsPlaces = CType(0, Short)
        Me.RangeStartBox.EnableHelpButton = False
        Me.RangeStartBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RangeStartBox.ForeColor = System.Drawing.Color.Black
        Me.RangeStartBox.HasParentCntrl = True
        Me.RangeStartBox.HelpFieldName = StringTable.BlankString()
        Me.RangeStartBox.HelpImage = Nothing
        Me.RangeStartBox.HelpKeyField = StringTable.BlankString()
        Me.RangeStartBox.InActiveBackColor = System.Drawing.Color.White
        Me.RangeStartBox.InActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.RangeStartBox.InActiveForeColor = System.Drawing.Color.Black
        Me.RangeStartBox.Location = New System.Drawing.Point(170, 59)
        Me.RangeStartBox.MaxLength = 11
        Me.RangeStartBox.MaxValue = 999999999999999.0R
        Me.RangeStartBox.MinValue = 0.0R
        Me.RangeStartBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Currency_Money
        Me.RangeStartBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.generic_phone_no
        Me.RangeStartBox.Name = StringTable.StringEntry10858()
        Me.RangeStartBox.OpenHelpUp = False
        Me.RangeStartBox.PinCode = False
        Me.RangeStartBox.Size = New System.Drawing.Size(31, 21)
        Me.RangeStartBox.TabIndex = 3
        Me.RangeStartBox.TableName = StringTable.BlankString()
        Me.RangeStartBox.Text = StringTable.RangeStartText()
        Me.RangeStartBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormatButton
        '
        Me.FormatButton.BackColor = System.Drawing.Color.Azure
        Me.FormatButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FormatButton.FlatAppearance.BorderSize = 2
        Me.FormatButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormatButton.ForeColor = System.Drawing.Color.Black
        Me.FormatButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FormatButton.ImageKey = StringTable.DefaultImageKey()
        Me.FormatButton.Location = New System.Drawing.Point(586, 16)
        Me.FormatButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FormatButton.Name = StringTable.StringEntry10859()
        Me.FormatButton.Size = New System.Drawing.Size(101, 44)
        Me.FormatButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.FormatButton.TabIndex = 343
        Me.FormatButton.Text = StringTable.StringEntry10860()
        Me.FormatButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.FormatButton.UseVisualStyleBackColor = False
        '
        'FormatComboBox
        '
        Me.FormatComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormatComboBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormatComboBox.FormattingEnabled = True
        Me.FormatComboBox.Location = New System.Drawing.Point(170, 31)
        Me.FormatComboBox.Name = StringTable.StringEntry10861()
        Me.FormatComboBox.Size = New System.Drawing.Size(362, 23)
        Me.FormatComboBox.TabIndex = 2
        '
        'FormatLabel
        '
        Me.FormatLabel.AutoSize = True
        Me.FormatLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormatLabel.Location = New System.Drawing.Point(55, 35)
        Me.FormatLabel.Name = StringTable.FormatLabelName()
        Me.FormatLabel.Size = New System.Drawing.Size(83, 15)
        Me.FormatLabel.TabIndex = 345
        Me.FormatLabel.Text = StringTable.StringEntry10862()
        '
        'RecordGrid
        '
        Me.RecordGrid.AllowUserToAddRows = False
        Me.RecordGrid.AllowUserToResizeRows = False
        Me.RecordGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.RecordGrid.Location = New System.Drawing.Point(8, 1)
        Me.RecordGrid.MultiSelect = False
        Me.RecordGrid.Name = StringTable.CachedString698()
        Me.RecordGrid.RowHeadersWidth = 10
        Me.RecordGrid.Size = New System.Drawing.Size(780, 360)
        Me.RecordGrid.TabIndex = 346
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.Controls.Add(Me.RemoveOldCheckBox)
        Me.GridPanel.Controls.Add(Me.ImportBackButton)
        Me.GridPanel.Controls.Add(Me.RecordGrid)
        Me.GridPanel.Controls.Add(Me.ImportButton)
        Me.GridPanel.Location = New System.Drawing.Point(4, 121)
        Me.GridPanel.Name = StringTable.CachedString689()
        Me.GridPanel.Size = New System.Drawing.Size(795, 394)
        Me.GridPanel.TabIndex = 347
        Me.GridPanel.Visible = False
        '
        'RemoveOldCheckBox
        '
        Me.RemoveOldCheckBox.AutoSize = True
        Me.RemoveOldCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveOldCheckBox.Location = New System.Drawing.Point(564, 367)
        Me.RemoveOldCheckBox.Name = StringTable.RemoveOldCheckBoxName()
        Me.RemoveOldCheckBox.Size = New System.Drawing.Size(137, 19)
        Me.RemoveOldCheckBox.TabIndex = 349
        Me.RemoveOldCheckBox.Text = StringTable.StringEntry10863()
        Me.RemoveOldCheckBox.UseVisualStyleBackColor = True
        '
        'ImportBackButton
        '
        Me.ImportBackButton.BackColor = System.Drawing.Color.Snow
        Me.ImportBackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ImportBackButton.FlatAppearance.BorderSize = 2
        Me.ImportBackButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportBackButton.ForeColor = System.Drawing.Color.Black
        Me.ImportBackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportBackButton.ImageKey = StringTable.DefaultImageKey()
        Me.ImportBackButton.Location = New System.Drawing.Point(8, 362)
        Me.ImportBackButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ImportBackButton.Name = StringTable.StringEntry10864()
        Me.ImportBackButton.Size = New System.Drawing.Size(57, 26)
        Me.ImportBackButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.ImportBackButton.TabIndex = 348
        Me.ImportBackButton.Text = StringTable.BackButtonText()
        Me.ImportBackButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ImportBackButton.UseVisualStyleBackColor = False
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.Honeydew
        Me.ProceedButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ProceedButton.FlatAppearance.BorderSize = 2
        Me.ProceedButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProceedButton.ForeColor = System.Drawing.Color.Black
        Me.ProceedButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProceedButton.ImageKey = StringTable.DefaultImageKey()
        Me.ProceedButton.Location = New System.Drawing.Point(706, 16)
        Me.ProceedButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ProceedButton.Name = StringTable.CachedString695()
        Me.ProceedButton.Size = New System.Drawing.Size(67, 44)
        Me.ProceedButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.ProceedButton.TabIndex = 347
        Me.ProceedButton.Text = StringTable.StringEntry10865()
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'ImportPanel
        '
        Me.ImportPanel.BackColor = System.Drawing.Color.White
        Me.ImportPanel.Controls.Add(Me.FormatComboBox)
        Me.ImportPanel.Controls.Add(Me.ProceedButton)
        Me.ImportPanel.Controls.Add(Me.FormatLabel)
        Me.ImportPanel.Controls.Add(Me.FormatButton)
        Me.ImportPanel.Controls.Add(Me.FirstLabel)
        Me.ImportPanel.Controls.Add(Me.RangeStartBox)
        Me.ImportPanel.Controls.Add(Me.InvalidOtherLabel)
        Me.ImportPanel.Controls.Add(Me.BrowseButton)
        Me.ImportPanel.Controls.Add(Me.ImportPathBox)
        Me.ImportPanel.Location = New System.Drawing.Point(0, 34)
        Me.ImportPanel.Name = StringTable.StringEntry10866()
        Me.ImportPanel.Size = New System.Drawing.Size(800, 482)
        Me.ImportPanel.TabIndex = 1
        Me.ImportPanel.TabStop = True
        '
        'ReportForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.ImportPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.StringEntry10867()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.StringEntry10867()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        Me.ImportPanel.ResumeLayout(False)
        Me.ImportPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' ExitButton is added to Controls before TitleLabel, so it draws on top of the docked title.
    ''' </summary>
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Docked to the top, this label spans the full 800-pixel width at 30 pixels high, and
    ''' ImportPanel starts at y 34, just below it.
    ''' </summary>
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The path box starts at x 170 and is 362 wide, ending at 532, so this button at x 538 sits 6
    ''' pixels to its right on the same row.
    ''' </summary>
    Friend WithEvents BrowseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InvalidOtherLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Entry is capped at 200 characters with spaces allowed, and tab indexes 1, 2 and 3 give the
    ''' order path box, format list, range-start box.
    ''' </summary>
    Friend WithEvents ImportPathBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Its caption comes from the same StringTable call as the title label's, and it sits at the
    ''' bottom right of GridPanel, below the grid.
    ''' </summary>
    Friend WithEvents ImportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Input is capped at 11 characters and forced to upper case, centered in a box only 31 pixels
    ''' wide, with its starting text taken from StringTable.
    ''' </summary>
    Friend WithEvents RangeStartBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FormatButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' DropDownList lets the user pick only a listed format, never type one.
    ''' </summary>
    Friend WithEvents FormatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FormatLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Users can neither add rows nor select more than one. The grid fills GridPanel from y 1 to
    ''' 361, leaving the strip from y 362 for the back and import buttons.
    ''' </summary>
    Friend WithEvents RecordGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' GridPanel starts hidden and is added before ImportPanel. When shown, it covers ImportPanel
    ''' from y 121 down.
    ''' </summary>
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Placed at y 34 with height 482, it reaches y 516, one pixel short of the 517-pixel client
    ''' height.
    ''' </summary>
    Friend WithEvents ImportPanel As System.Windows.Forms.Panel
    Friend WithEvents ImportBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ProceedButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Checked is never set here, so the box starts unticked.
    ''' </summary>
    Friend WithEvents RemoveOldCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
