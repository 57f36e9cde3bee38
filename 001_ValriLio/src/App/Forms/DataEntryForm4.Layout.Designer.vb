Imports Localization

Namespace App.Forms
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole window in three passes: create every control, set each control's
    ''' properties, then add them all to the form and apply layout once. DebuggerStepThrough makes
    ''' the debugger step over the body instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub ConfigureButton01()
        ' All 65 controls are constructed before any property is set, so later steps can refer to
        ' any of them. That is 53 entry boxes, 10 labels and 2 buttons.
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.Row1Col8Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col8Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col8Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col8Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col7Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col6Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col5Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row4Col1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row1Col7Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col7Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col7Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row1Col6Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col6Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col6Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row1Col5Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col5Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col5Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row1Col4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row1Col3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row1Col2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RightHeadLabel = New System.Windows.Forms.Label()
        Me.LeftHeadLabel = New System.Windows.Forms.Label()
        Me.Row1Col1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row2Col1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Row3Col1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LeftButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RightButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Row4Label = New System.Windows.Forms.Label()
        Me.Row3Label = New System.Windows.Forms.Label()
        Me.Row2Label = New System.Windows.Forms.Label()
        Me.Row1Label = New System.Windows.Forms.Label()
        Me.TopRow8Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow7Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow6Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow5Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRow1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TopRowLabel = New System.Windows.Forms.Label()
        Me.TopRow9Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PglenLabel = New System.Windows.Forms.Label()
        Me.Pglen1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Pglen2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Pglen3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Pglen4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc8Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc7Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc6Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc5Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc4Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc2Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mc1Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        ' Layout stays suspended until the end of this method, so the hundreds of Location and
        ' Size assignments below do not each start a layout pass. It must stay paired with the
        ' ResumeLayout call at the end, or the form's layout stays suspended.
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        ' Docking to the top stretches the title across the full client width and overrides the
        ' Location and width set here. The 798 matches the form's client width of 798.
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        ' 9.75 points is 13 pixels at 96 DPI (9.75 × 96 / 72). The final argument 0 selects the
        ' ANSI character set. The face name comes from StringTable, and a name that is not
        ' installed is drawn in a substitute face.
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.TitleFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        ' The control's Name is read from StringTable instead of being written as a literal.
        ' Lookups by name, such as Controls.Find or Controls(key), return the first match, so they
        ' reach the intended control only if each of these calls returns a distinct string.
        Me.TitleLabel.Name = StringTable.GetString13165()
        Me.TitleLabel.Size = New System.Drawing.Size(798, 33)
        Me.TitleLabel.TabIndex = 209
        Me.TitleLabel.Text = StringTable.TitleCaption()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' With UseMnemonic off, an ampersand in the caption is drawn as a literal character
        ' instead of underlining the letter after it.
        Me.TitleLabel.UseMnemonic = False
        '
        'Row1Col8Text
        '
        Me.Row1Col8Text.ActiveBackColor = System.Drawing.Color.Yellow
        ' Every entry box on the form repeats this same block of settings and differs only in
        ' Location, Name and TabIndex. A change meant for all boxes has to be made in each of the
        ' 53 blocks. Each block also builds its own three Font objects, so no font is shared
        ' between boxes.
        Me.Row1Col8Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col8Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col8Text.AllowHelp = False
        ' AllowsNegative False matches the MinValue of 0 set below, so the two should be changed
        ' together.
        Me.Row1Col8Text.AllowsNegative = False
        Me.Row1Col8Text.AllowsSpaces = True
        Me.Row1Col8Text.AllowType = True
        Me.Row1Col8Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        ' CharacterCasing.Upper is the standard TextBox setting that turns letters into uppercase
        ' as they are entered. It is set alongside AlphaCase ALLCAPS, so the base TextBox and the
        ' custom box agree on uppercase.
        Me.Row1Col8Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col8Text.CharCase = False
        Me.Row1Col8Text.conStr = Nothing
        Me.Row1Col8Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col8Text.EnableHelpButton = False
        ' This is the base TextBox font, kept separate from the ActiveFont and InActiveFont
        ' settings. At 96 DPI, 9 points is 12 pixels.
        Me.Row1Col8Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col8Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col8Text.HasParentCntrl = True
        Me.Row1Col8Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col8Text.HelpImage = Nothing
        Me.Row1Col8Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col8Text.InActiveBackColor = System.Drawing.Color.White
        ' The two-argument Font constructor gives Regular style in points. This therefore differs
        ' from ActiveFont only in weight, and from Font only in where the face name comes from.
        Me.Row1Col8Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col8Text.InActiveForeColor = System.Drawing.Color.Black
        ' Grid columns 1 to 8 sit at x = 268, 306, 345, 383, 462, 500, 538 and 577, a pitch of 38
        ' or 39 pixels. A wider 79-pixel step between columns 4 and 5 splits the grid into two
        ' groups of four, one under each heading label. Rows 1 to 4 sit at y = 166, 193, 220 and
        ' 247, a 27-pixel pitch, and the Mc row continues the pitch at 274.
        Me.Row1Col8Text.Location = New System.Drawing.Point(577, 166)
        ' MaxLength is the standard TextBox limit on how many characters the user can enter: 40
        ' here. The box is only 32 pixels wide and shows just a few characters at 9 points, so
        ' longer entries scroll inside it.
        Me.Row1Col8Text.MaxLength = 40
        ' The R suffix makes this a Double. 999,999,999,999,999 has 15 digits and stays below 2^53
        ' (9,007,199,254,740,992), so every whole number up to this bound is held exactly. A
        ' sixteenth 9 would pass 2^53, and above that point a Double can no longer represent every
        ' whole number.
        Me.Row1Col8Text.MaxValue = 999999999999999.0R
        Me.Row1Col8Text.MinValue = 0R
        Me.Row1Col8Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col8Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col8Text.Name = StringTable.Row1Col8Name()
        Me.Row1Col8Text.OpenHelpUp = False
        Me.Row1Col8Text.PinCode = False
        ' Every box is 32 × 21. With a column pitch of 38 or 39 pixels that leaves a gap of 6 or 7
        ' pixels between neighbours, and with the 27-pixel row pitch a 6-pixel gap between rows.
        Me.Row1Col8Text.Size = New System.Drawing.Size(32, 21)
        ' The tab order is set explicitly and runs row by row, left to right. TopRow1 to TopRow9
        ' take 0 to 8 and Pglen1 to Pglen4 take 9 to 12. The grid rows take 13 to 44, the Mc boxes
        ' 45 to 52, then RightButton 53 and LeftButton 54. In the grid each row uses 8 indices, so
        ' RowN ColM gets 13 + 8 × (N − 1) + (M − 1). For row 1, column 8 that is 13 + 0 + 7 = 20,
        ' and for Row3Col1 it is 13 + 16 + 0 = 29.
        Me.Row1Col8Text.TabIndex = 20
        Me.Row1Col8Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col8Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col8Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col8Text
        '
        Me.Row2Col8Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col8Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col8Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col8Text.AllowHelp = False
        Me.Row2Col8Text.AllowsNegative = False
        Me.Row2Col8Text.AllowsSpaces = True
        Me.Row2Col8Text.AllowType = True
        Me.Row2Col8Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col8Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col8Text.CharCase = False
        Me.Row2Col8Text.conStr = Nothing
        Me.Row2Col8Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col8Text.EnableHelpButton = False
        Me.Row2Col8Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col8Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col8Text.HasParentCntrl = True
        Me.Row2Col8Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col8Text.HelpImage = Nothing
        Me.Row2Col8Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col8Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col8Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col8Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col8Text.Location = New System.Drawing.Point(577, 193)
        Me.Row2Col8Text.MaxLength = 40
        Me.Row2Col8Text.MaxValue = 999999999999999.0R
        Me.Row2Col8Text.MinValue = 0R
        Me.Row2Col8Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col8Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col8Text.Name = StringTable.Row2Col8Name()
        Me.Row2Col8Text.OpenHelpUp = False
        Me.Row2Col8Text.PinCode = False
        Me.Row2Col8Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col8Text.TabIndex = 28
        Me.Row2Col8Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col8Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col8Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col8Text
        '
        Me.Row3Col8Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col8Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col8Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col8Text.AllowHelp = False
        Me.Row3Col8Text.AllowsNegative = False
        Me.Row3Col8Text.AllowsSpaces = True
        Me.Row3Col8Text.AllowType = True
        Me.Row3Col8Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col8Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col8Text.CharCase = False
        Me.Row3Col8Text.conStr = Nothing
        Me.Row3Col8Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col8Text.EnableHelpButton = False
        Me.Row3Col8Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col8Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col8Text.HasParentCntrl = True
        Me.Row3Col8Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col8Text.HelpImage = Nothing
        Me.Row3Col8Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col8Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col8Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col8Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col8Text.Location = New System.Drawing.Point(577, 220)
        Me.Row3Col8Text.MaxLength = 40
        Me.Row3Col8Text.MaxValue = 999999999999999.0R
        Me.Row3Col8Text.MinValue = 0R
        Me.Row3Col8Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col8Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col8Text.Name = StringTable.Row3Col8Name()
        Me.Row3Col8Text.OpenHelpUp = False
        Me.Row3Col8Text.PinCode = False
        Me.Row3Col8Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col8Text.TabIndex = 36
        Me.Row3Col8Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col8Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col8Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col8Text
        '
        Me.Row4Col8Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col8Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col8Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col8Text.AllowHelp = False
        Me.Row4Col8Text.AllowsNegative = False
        Me.Row4Col8Text.AllowsSpaces = True
        Me.Row4Col8Text.AllowType = True
        Me.Row4Col8Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col8Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col8Text.CharCase = False
        Me.Row4Col8Text.conStr = Nothing
        Me.Row4Col8Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col8Text.EnableHelpButton = False
        Me.Row4Col8Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col8Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col8Text.HasParentCntrl = True
        Me.Row4Col8Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col8Text.HelpImage = Nothing
        Me.Row4Col8Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col8Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col8Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col8Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row4Col8Text.Location = New System.Drawing.Point(577, 247)
        Me.Row4Col8Text.MaxLength = 40
        Me.Row4Col8Text.MaxValue = 999999999999999.0R
        Me.Row4Col8Text.MinValue = 0R
        Me.Row4Col8Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col8Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col8Text.Name = StringTable.Row4Col8Name()
        Me.Row4Col8Text.OpenHelpUp = False
        Me.Row4Col8Text.PinCode = False
        Me.Row4Col8Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col8Text.TabIndex = 44
        Me.Row4Col8Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col8Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col8Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col7Text
        '
        Me.Row4Col7Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col7Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col7Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col7Text.AllowHelp = False
        Me.Row4Col7Text.AllowsNegative = False
        Me.Row4Col7Text.AllowsSpaces = True
        Me.Row4Col7Text.AllowType = True
        Me.Row4Col7Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col7Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col7Text.CharCase = False
        Me.Row4Col7Text.conStr = Nothing
        Me.Row4Col7Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col7Text.EnableHelpButton = False
        Me.Row4Col7Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col7Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col7Text.HasParentCntrl = True
        Me.Row4Col7Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col7Text.HelpImage = Nothing
        Me.Row4Col7Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col7Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col7Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col7Text.InActiveForeColor = System.Drawing.Color.Black
        ' x = 539 here, one pixel right of column 7 in rows 1 to 3, which sit at 538.
        Me.Row4Col7Text.Location = New System.Drawing.Point(539, 247)
        Me.Row4Col7Text.MaxLength = 40
        Me.Row4Col7Text.MaxValue = 999999999999999.0R
        Me.Row4Col7Text.MinValue = 0R
        Me.Row4Col7Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col7Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col7Text.Name = StringTable.Row4Col7Name()
        Me.Row4Col7Text.OpenHelpUp = False
        Me.Row4Col7Text.PinCode = False
        Me.Row4Col7Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col7Text.TabIndex = 43
        Me.Row4Col7Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col7Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col7Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col6Text
        '
        Me.Row4Col6Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col6Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col6Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col6Text.AllowHelp = False
        Me.Row4Col6Text.AllowsNegative = False
        Me.Row4Col6Text.AllowsSpaces = True
        Me.Row4Col6Text.AllowType = True
        Me.Row4Col6Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col6Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col6Text.CharCase = False
        Me.Row4Col6Text.conStr = Nothing
        Me.Row4Col6Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col6Text.EnableHelpButton = False
        Me.Row4Col6Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col6Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col6Text.HasParentCntrl = True
        Me.Row4Col6Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col6Text.HelpImage = Nothing
        Me.Row4Col6Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col6Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col6Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col6Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row4Col6Text.Location = New System.Drawing.Point(500, 247)
        Me.Row4Col6Text.MaxLength = 40
        Me.Row4Col6Text.MaxValue = 999999999999999.0R
        Me.Row4Col6Text.MinValue = 0R
        Me.Row4Col6Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col6Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col6Text.Name = StringTable.Row4Col6Name()
        Me.Row4Col6Text.OpenHelpUp = False
        Me.Row4Col6Text.PinCode = False
        Me.Row4Col6Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col6Text.TabIndex = 42
        Me.Row4Col6Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col6Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col6Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col5Text
        '
        Me.Row4Col5Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col5Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col5Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col5Text.AllowHelp = False
        Me.Row4Col5Text.AllowsNegative = False
        Me.Row4Col5Text.AllowsSpaces = True
        Me.Row4Col5Text.AllowType = True
        Me.Row4Col5Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col5Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col5Text.CharCase = False
        Me.Row4Col5Text.conStr = Nothing
        Me.Row4Col5Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col5Text.EnableHelpButton = False
        Me.Row4Col5Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col5Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col5Text.HasParentCntrl = True
        Me.Row4Col5Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col5Text.HelpImage = Nothing
        Me.Row4Col5Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col5Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col5Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col5Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row4Col5Text.Location = New System.Drawing.Point(462, 247)
        Me.Row4Col5Text.MaxLength = 40
        Me.Row4Col5Text.MaxValue = 999999999999999.0R
        Me.Row4Col5Text.MinValue = 0R
        Me.Row4Col5Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col5Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col5Text.Name = StringTable.Row4Col5Name()
        Me.Row4Col5Text.OpenHelpUp = False
        Me.Row4Col5Text.PinCode = False
        Me.Row4Col5Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col5Text.TabIndex = 41
        Me.Row4Col5Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col5Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col5Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col4Text
        '
        Me.Row4Col4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col4Text.AllowHelp = False
        Me.Row4Col4Text.AllowsNegative = False
        Me.Row4Col4Text.AllowsSpaces = True
        Me.Row4Col4Text.AllowType = True
        Me.Row4Col4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col4Text.CharCase = False
        Me.Row4Col4Text.conStr = Nothing
        Me.Row4Col4Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col4Text.EnableHelpButton = False
        Me.Row4Col4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col4Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col4Text.HasParentCntrl = True
        Me.Row4Col4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col4Text.HelpImage = Nothing
        Me.Row4Col4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col4Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col4Text.InActiveForeColor = System.Drawing.Color.Black
        ' In this row columns 1 to 4 sit at y = 246, one pixel above columns 5 to 8 at 247. The Mc
        ' row repeats the same split, 273 and 274.
        Me.Row4Col4Text.Location = New System.Drawing.Point(383, 246)
        Me.Row4Col4Text.MaxLength = 40
        Me.Row4Col4Text.MaxValue = 999999999999999.0R
        Me.Row4Col4Text.MinValue = 0R
        Me.Row4Col4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col4Text.Name = StringTable.Row4Col4Name()
        Me.Row4Col4Text.OpenHelpUp = False
        Me.Row4Col4Text.PinCode = False
        Me.Row4Col4Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col4Text.TabIndex = 40
        Me.Row4Col4Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col4Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col3Text
        '
        Me.Row4Col3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col3Text.AllowHelp = False
        Me.Row4Col3Text.AllowsNegative = False
        Me.Row4Col3Text.AllowsSpaces = True
        Me.Row4Col3Text.AllowType = True
        Me.Row4Col3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col3Text.CharCase = False
        Me.Row4Col3Text.conStr = Nothing
        Me.Row4Col3Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col3Text.EnableHelpButton = False
        Me.Row4Col3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col3Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col3Text.HasParentCntrl = True
        Me.Row4Col3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col3Text.HelpImage = Nothing
        Me.Row4Col3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col3Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row4Col3Text.Location = New System.Drawing.Point(345, 246)
        Me.Row4Col3Text.MaxLength = 40
        Me.Row4Col3Text.MaxValue = 999999999999999.0R
        Me.Row4Col3Text.MinValue = 0R
        Me.Row4Col3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col3Text.Name = StringTable.Row4Col3Name()
        Me.Row4Col3Text.OpenHelpUp = False
        Me.Row4Col3Text.PinCode = False
        Me.Row4Col3Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col3Text.TabIndex = 39
        Me.Row4Col3Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col3Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col2Text
        '
        Me.Row4Col2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col2Text.AllowHelp = False
        Me.Row4Col2Text.AllowsNegative = False
        Me.Row4Col2Text.AllowsSpaces = True
        Me.Row4Col2Text.AllowType = True
        Me.Row4Col2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col2Text.CharCase = False
        Me.Row4Col2Text.conStr = Nothing
        Me.Row4Col2Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col2Text.EnableHelpButton = False
        Me.Row4Col2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col2Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col2Text.HasParentCntrl = True
        Me.Row4Col2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col2Text.HelpImage = Nothing
        Me.Row4Col2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col2Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row4Col2Text.Location = New System.Drawing.Point(306, 246)
        Me.Row4Col2Text.MaxLength = 40
        Me.Row4Col2Text.MaxValue = 999999999999999.0R
        Me.Row4Col2Text.MinValue = 0R
        Me.Row4Col2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col2Text.Name = StringTable.Row4Col2Name()
        Me.Row4Col2Text.OpenHelpUp = False
        Me.Row4Col2Text.PinCode = False
        Me.Row4Col2Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col2Text.TabIndex = 38
        Me.Row4Col2Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col2Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row4Col1Text
        '
        Me.Row4Col1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row4Col1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row4Col1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row4Col1Text.AllowHelp = False
        Me.Row4Col1Text.AllowsNegative = False
        Me.Row4Col1Text.AllowsSpaces = True
        Me.Row4Col1Text.AllowType = True
        Me.Row4Col1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row4Col1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row4Col1Text.CharCase = False
        Me.Row4Col1Text.conStr = Nothing
        Me.Row4Col1Text.DecimalsPlaces = CType(0, Short)
        Me.Row4Col1Text.EnableHelpButton = False
        Me.Row4Col1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Col1Text.ForeColor = System.Drawing.Color.Black
        Me.Row4Col1Text.HasParentCntrl = True
        Me.Row4Col1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row4Col1Text.HelpImage = Nothing
        Me.Row4Col1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row4Col1Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row4Col1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row4Col1Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row4Col1Text.Location = New System.Drawing.Point(268, 246)
        Me.Row4Col1Text.MaxLength = 40
        Me.Row4Col1Text.MaxValue = 999999999999999.0R
        Me.Row4Col1Text.MinValue = 0R
        Me.Row4Col1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row4Col1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row4Col1Text.Name = StringTable.Row4Col1Name()
        Me.Row4Col1Text.OpenHelpUp = False
        Me.Row4Col1Text.PinCode = False
        Me.Row4Col1Text.Size = New System.Drawing.Size(32, 21)
        Me.Row4Col1Text.TabIndex = 37
        Me.Row4Col1Text.TableName = StringTable.DefaultFieldName()
        Me.Row4Col1Text.Text = StringTable.DefaultBoxText()
        Me.Row4Col1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row1Col7Text
        '
        Me.Row1Col7Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col7Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col7Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col7Text.AllowHelp = False
        Me.Row1Col7Text.AllowsNegative = False
        Me.Row1Col7Text.AllowsSpaces = True
        Me.Row1Col7Text.AllowType = True
        Me.Row1Col7Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col7Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col7Text.CharCase = False
        Me.Row1Col7Text.conStr = Nothing
        Me.Row1Col7Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col7Text.EnableHelpButton = False
        Me.Row1Col7Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col7Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col7Text.HasParentCntrl = True
        Me.Row1Col7Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col7Text.HelpImage = Nothing
        Me.Row1Col7Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col7Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col7Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col7Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col7Text.Location = New System.Drawing.Point(538, 166)
        Me.Row1Col7Text.MaxLength = 40
        Me.Row1Col7Text.MaxValue = 999999999999999.0R
        Me.Row1Col7Text.MinValue = 0R
        Me.Row1Col7Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col7Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col7Text.Name = StringTable.Row1Col7Name()
        Me.Row1Col7Text.OpenHelpUp = False
        Me.Row1Col7Text.PinCode = False
        Me.Row1Col7Text.Size = New System.Drawing.Size(32, 21)
        Me.Row1Col7Text.TabIndex = 19
        Me.Row1Col7Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col7Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col7Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col7Text
        '
        Me.Row2Col7Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col7Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col7Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col7Text.AllowHelp = False
        Me.Row2Col7Text.AllowsNegative = False
        Me.Row2Col7Text.AllowsSpaces = True
        Me.Row2Col7Text.AllowType = True
        Me.Row2Col7Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col7Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col7Text.CharCase = False
        Me.Row2Col7Text.conStr = Nothing
        Me.Row2Col7Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col7Text.EnableHelpButton = False
        Me.Row2Col7Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col7Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col7Text.HasParentCntrl = True
        Me.Row2Col7Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col7Text.HelpImage = Nothing
        Me.Row2Col7Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col7Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col7Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col7Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col7Text.Location = New System.Drawing.Point(538, 193)
        Me.Row2Col7Text.MaxLength = 40
        Me.Row2Col7Text.MaxValue = 999999999999999.0R
        Me.Row2Col7Text.MinValue = 0R
        Me.Row2Col7Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col7Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col7Text.Name = StringTable.Row2Col7Name()
        Me.Row2Col7Text.OpenHelpUp = False
        Me.Row2Col7Text.PinCode = False
        Me.Row2Col7Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col7Text.TabIndex = 27
        Me.Row2Col7Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col7Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col7Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col7Text
        '
        Me.Row3Col7Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col7Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col7Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col7Text.AllowHelp = False
        Me.Row3Col7Text.AllowsNegative = False
        Me.Row3Col7Text.AllowsSpaces = True
        Me.Row3Col7Text.AllowType = True
        Me.Row3Col7Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col7Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col7Text.CharCase = False
        Me.Row3Col7Text.conStr = Nothing
        Me.Row3Col7Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col7Text.EnableHelpButton = False
        Me.Row3Col7Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col7Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col7Text.HasParentCntrl = True
        Me.Row3Col7Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col7Text.HelpImage = Nothing
        Me.Row3Col7Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col7Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col7Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col7Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col7Text.Location = New System.Drawing.Point(538, 220)
        Me.Row3Col7Text.MaxLength = 40
        Me.Row3Col7Text.MaxValue = 999999999999999.0R
        Me.Row3Col7Text.MinValue = 0R
        Me.Row3Col7Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col7Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col7Text.Name = StringTable.Row3Col7Name()
        Me.Row3Col7Text.OpenHelpUp = False
        Me.Row3Col7Text.PinCode = False
        Me.Row3Col7Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col7Text.TabIndex = 35
        Me.Row3Col7Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col7Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col7Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row1Col6Text
        '
        Me.Row1Col6Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col6Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col6Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col6Text.AllowHelp = False
        Me.Row1Col6Text.AllowsNegative = False
        Me.Row1Col6Text.AllowsSpaces = True
        Me.Row1Col6Text.AllowType = True
        Me.Row1Col6Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col6Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col6Text.CharCase = False
        Me.Row1Col6Text.conStr = Nothing
        Me.Row1Col6Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col6Text.EnableHelpButton = False
        Me.Row1Col6Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col6Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col6Text.HasParentCntrl = True
        Me.Row1Col6Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col6Text.HelpImage = Nothing
        Me.Row1Col6Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col6Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col6Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col6Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col6Text.Location = New System.Drawing.Point(500, 166)
        Me.Row1Col6Text.MaxLength = 40
        Me.Row1Col6Text.MaxValue = 999999999999999.0R
        Me.Row1Col6Text.MinValue = 0R
        Me.Row1Col6Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col6Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col6Text.Name = StringTable.Row1Col6Name()
        Me.Row1Col6Text.OpenHelpUp = False
        Me.Row1Col6Text.PinCode = False
        Me.Row1Col6Text.Size = New System.Drawing.Size(32, 21)
        Me.Row1Col6Text.TabIndex = 18
        Me.Row1Col6Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col6Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col6Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col6Text
        '
        Me.Row2Col6Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col6Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col6Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col6Text.AllowHelp = False
        Me.Row2Col6Text.AllowsNegative = False
        Me.Row2Col6Text.AllowsSpaces = True
        Me.Row2Col6Text.AllowType = True
        Me.Row2Col6Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col6Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col6Text.CharCase = False
        Me.Row2Col6Text.conStr = Nothing
        Me.Row2Col6Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col6Text.EnableHelpButton = False
        Me.Row2Col6Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col6Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col6Text.HasParentCntrl = True
        Me.Row2Col6Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col6Text.HelpImage = Nothing
        Me.Row2Col6Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col6Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col6Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col6Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col6Text.Location = New System.Drawing.Point(500, 193)
        Me.Row2Col6Text.MaxLength = 40
        Me.Row2Col6Text.MaxValue = 999999999999999.0R
        Me.Row2Col6Text.MinValue = 0R
        Me.Row2Col6Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col6Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col6Text.Name = StringTable.Row2Col6Name()
        Me.Row2Col6Text.OpenHelpUp = False
        Me.Row2Col6Text.PinCode = False
        Me.Row2Col6Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col6Text.TabIndex = 26
        Me.Row2Col6Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col6Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col6Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col6Text
        '
        Me.Row3Col6Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col6Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col6Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col6Text.AllowHelp = False
        Me.Row3Col6Text.AllowsNegative = False
        Me.Row3Col6Text.AllowsSpaces = True
        Me.Row3Col6Text.AllowType = True
        Me.Row3Col6Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col6Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col6Text.CharCase = False
        Me.Row3Col6Text.conStr = Nothing
        Me.Row3Col6Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col6Text.EnableHelpButton = False
        Me.Row3Col6Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col6Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col6Text.HasParentCntrl = True
        Me.Row3Col6Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col6Text.HelpImage = Nothing
        Me.Row3Col6Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col6Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col6Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col6Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col6Text.Location = New System.Drawing.Point(500, 220)
        Me.Row3Col6Text.MaxLength = 40
        Me.Row3Col6Text.MaxValue = 999999999999999.0R
        Me.Row3Col6Text.MinValue = 0R
        Me.Row3Col6Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col6Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col6Text.Name = StringTable.Row3Col6Name()
        Me.Row3Col6Text.OpenHelpUp = False
        Me.Row3Col6Text.PinCode = False
        Me.Row3Col6Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col6Text.TabIndex = 34
        Me.Row3Col6Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col6Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col6Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row1Col5Text
        '
        Me.Row1Col5Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col5Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col5Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col5Text.AllowHelp = False
        Me.Row1Col5Text.AllowsNegative = False
        Me.Row1Col5Text.AllowsSpaces = True
        Me.Row1Col5Text.AllowType = True
        Me.Row1Col5Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col5Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col5Text.CharCase = False
        Me.Row1Col5Text.conStr = Nothing
        Me.Row1Col5Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col5Text.EnableHelpButton = False
        Me.Row1Col5Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col5Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col5Text.HasParentCntrl = True
        Me.Row1Col5Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col5Text.HelpImage = Nothing
        Me.Row1Col5Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col5Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col5Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col5Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col5Text.Location = New System.Drawing.Point(462, 166)
        Me.Row1Col5Text.MaxLength = 40
        Me.Row1Col5Text.MaxValue = 999999999999999.0R
        Me.Row1Col5Text.MinValue = 0R
        Me.Row1Col5Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col5Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col5Text.Name = StringTable.Row1Col5Name()
        Me.Row1Col5Text.OpenHelpUp = False
        Me.Row1Col5Text.PinCode = False
        Me.Row1Col5Text.Size = New System.Drawing.Size(32, 21)
        Me.Row1Col5Text.TabIndex = 17
        Me.Row1Col5Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col5Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col5Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col5Text
        '
        Me.Row2Col5Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col5Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col5Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col5Text.AllowHelp = False
        Me.Row2Col5Text.AllowsNegative = False
        Me.Row2Col5Text.AllowsSpaces = True
        Me.Row2Col5Text.AllowType = True
        Me.Row2Col5Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col5Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col5Text.CharCase = False
        Me.Row2Col5Text.conStr = Nothing
        Me.Row2Col5Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col5Text.EnableHelpButton = False
        Me.Row2Col5Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col5Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col5Text.HasParentCntrl = True
        Me.Row2Col5Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col5Text.HelpImage = Nothing
        Me.Row2Col5Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col5Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col5Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col5Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col5Text.Location = New System.Drawing.Point(462, 193)
        Me.Row2Col5Text.MaxLength = 40
        Me.Row2Col5Text.MaxValue = 999999999999999.0R
        Me.Row2Col5Text.MinValue = 0R
        Me.Row2Col5Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col5Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col5Text.Name = StringTable.Row2Col5Name()
        Me.Row2Col5Text.OpenHelpUp = False
        Me.Row2Col5Text.PinCode = False
        Me.Row2Col5Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col5Text.TabIndex = 25
        Me.Row2Col5Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col5Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col5Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col5Text
        '
        Me.Row3Col5Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col5Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col5Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col5Text.AllowHelp = False
        Me.Row3Col5Text.AllowsNegative = False
        Me.Row3Col5Text.AllowsSpaces = True
        Me.Row3Col5Text.AllowType = True
        Me.Row3Col5Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col5Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col5Text.CharCase = False
        Me.Row3Col5Text.conStr = Nothing
        Me.Row3Col5Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col5Text.EnableHelpButton = False
        Me.Row3Col5Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col5Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col5Text.HasParentCntrl = True
        Me.Row3Col5Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col5Text.HelpImage = Nothing
        Me.Row3Col5Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col5Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col5Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col5Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col5Text.Location = New System.Drawing.Point(462, 220)
        Me.Row3Col5Text.MaxLength = 40
        Me.Row3Col5Text.MaxValue = 999999999999999.0R
        Me.Row3Col5Text.MinValue = 0R
        Me.Row3Col5Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col5Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col5Text.Name = StringTable.Row3Col5Name()
        Me.Row3Col5Text.OpenHelpUp = False
        Me.Row3Col5Text.PinCode = False
        Me.Row3Col5Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col5Text.TabIndex = 33
        Me.Row3Col5Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col5Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col5Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row1Col4Text
        '
        Me.Row1Col4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col4Text.AllowHelp = False
        Me.Row1Col4Text.AllowsNegative = False
        Me.Row1Col4Text.AllowsSpaces = True
        Me.Row1Col4Text.AllowType = True
        Me.Row1Col4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col4Text.CharCase = False
        Me.Row1Col4Text.conStr = Nothing
        Me.Row1Col4Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col4Text.EnableHelpButton = False
        Me.Row1Col4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col4Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col4Text.HasParentCntrl = True
        Me.Row1Col4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col4Text.HelpImage = Nothing
        Me.Row1Col4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col4Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col4Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col4Text.Location = New System.Drawing.Point(383, 166)
        Me.Row1Col4Text.MaxLength = 40
        Me.Row1Col4Text.MaxValue = 999999999999999.0R
        Me.Row1Col4Text.MinValue = 0R
        Me.Row1Col4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col4Text.Name = StringTable.Row1Col4Name()
        Me.Row1Col4Text.OpenHelpUp = False
        Me.Row1Col4Text.PinCode = False
        Me.Row1Col4Text.Size = New System.Drawing.Size(32, 21)
        Me.Row1Col4Text.TabIndex = 16
        Me.Row1Col4Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col4Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col4Text
        '
        Me.Row2Col4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col4Text.AllowHelp = False
        Me.Row2Col4Text.AllowsNegative = False
        Me.Row2Col4Text.AllowsSpaces = True
        Me.Row2Col4Text.AllowType = True
        Me.Row2Col4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col4Text.CharCase = False
        Me.Row2Col4Text.conStr = Nothing
        Me.Row2Col4Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col4Text.EnableHelpButton = False
        Me.Row2Col4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col4Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col4Text.HasParentCntrl = True
        Me.Row2Col4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col4Text.HelpImage = Nothing
        Me.Row2Col4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col4Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col4Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col4Text.Location = New System.Drawing.Point(383, 193)
        Me.Row2Col4Text.MaxLength = 40
        Me.Row2Col4Text.MaxValue = 999999999999999.0R
        Me.Row2Col4Text.MinValue = 0R
        Me.Row2Col4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col4Text.Name = StringTable.Row2Col4Name()
        Me.Row2Col4Text.OpenHelpUp = False
        Me.Row2Col4Text.PinCode = False
        Me.Row2Col4Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col4Text.TabIndex = 24
        Me.Row2Col4Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col4Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col4Text
        '
        Me.Row3Col4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col4Text.AllowHelp = False
        Me.Row3Col4Text.AllowsNegative = False
        Me.Row3Col4Text.AllowsSpaces = True
        Me.Row3Col4Text.AllowType = True
        Me.Row3Col4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col4Text.CharCase = False
        Me.Row3Col4Text.conStr = Nothing
        Me.Row3Col4Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col4Text.EnableHelpButton = False
        Me.Row3Col4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col4Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col4Text.HasParentCntrl = True
        Me.Row3Col4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col4Text.HelpImage = Nothing
        Me.Row3Col4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col4Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col4Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col4Text.Location = New System.Drawing.Point(383, 220)
        Me.Row3Col4Text.MaxLength = 40
        Me.Row3Col4Text.MaxValue = 999999999999999.0R
        Me.Row3Col4Text.MinValue = 0R
        Me.Row3Col4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col4Text.Name = StringTable.Row3Col4Name()
        Me.Row3Col4Text.OpenHelpUp = False
        Me.Row3Col4Text.PinCode = False
        Me.Row3Col4Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col4Text.TabIndex = 32
        Me.Row3Col4Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col4Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row1Col3Text
        '
        Me.Row1Col3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col3Text.AllowHelp = False
        Me.Row1Col3Text.AllowsNegative = False
        Me.Row1Col3Text.AllowsSpaces = True
        Me.Row1Col3Text.AllowType = True
        Me.Row1Col3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col3Text.CharCase = False
        Me.Row1Col3Text.conStr = Nothing
        Me.Row1Col3Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col3Text.EnableHelpButton = False
        Me.Row1Col3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col3Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col3Text.HasParentCntrl = True
        Me.Row1Col3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col3Text.HelpImage = Nothing
        Me.Row1Col3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col3Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col3Text.Location = New System.Drawing.Point(345, 166)
        Me.Row1Col3Text.MaxLength = 40
        Me.Row1Col3Text.MaxValue = 999999999999999.0R
        Me.Row1Col3Text.MinValue = 0R
        Me.Row1Col3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col3Text.Name = StringTable.Row1Col3Name()
        Me.Row1Col3Text.OpenHelpUp = False
        Me.Row1Col3Text.PinCode = False
        Me.Row1Col3Text.Size = New System.Drawing.Size(32, 21)
        Me.Row1Col3Text.TabIndex = 15
        Me.Row1Col3Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col3Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col3Text
        '
        Me.Row2Col3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col3Text.AllowHelp = False
        Me.Row2Col3Text.AllowsNegative = False
        Me.Row2Col3Text.AllowsSpaces = True
        Me.Row2Col3Text.AllowType = True
        Me.Row2Col3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col3Text.CharCase = False
        Me.Row2Col3Text.conStr = Nothing
        Me.Row2Col3Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col3Text.EnableHelpButton = False
        Me.Row2Col3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col3Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col3Text.HasParentCntrl = True
        Me.Row2Col3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col3Text.HelpImage = Nothing
        Me.Row2Col3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col3Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col3Text.Location = New System.Drawing.Point(345, 193)
        Me.Row2Col3Text.MaxLength = 40
        Me.Row2Col3Text.MaxValue = 999999999999999.0R
        Me.Row2Col3Text.MinValue = 0R
        Me.Row2Col3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col3Text.Name = StringTable.Row2Col3Name()
        Me.Row2Col3Text.OpenHelpUp = False
        Me.Row2Col3Text.PinCode = False
        Me.Row2Col3Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col3Text.TabIndex = 23
        Me.Row2Col3Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col3Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col3Text
        '
        Me.Row3Col3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col3Text.AllowHelp = False
        Me.Row3Col3Text.AllowsNegative = False
        Me.Row3Col3Text.AllowsSpaces = True
        Me.Row3Col3Text.AllowType = True
        Me.Row3Col3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col3Text.CharCase = False
        Me.Row3Col3Text.conStr = Nothing
        Me.Row3Col3Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col3Text.EnableHelpButton = False
        Me.Row3Col3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col3Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col3Text.HasParentCntrl = True
        Me.Row3Col3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col3Text.HelpImage = Nothing
        Me.Row3Col3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col3Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col3Text.Location = New System.Drawing.Point(345, 220)
        Me.Row3Col3Text.MaxLength = 40
        Me.Row3Col3Text.MaxValue = 999999999999999.0R
        Me.Row3Col3Text.MinValue = 0R
        Me.Row3Col3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col3Text.Name = StringTable.Row3Col3Name()
        Me.Row3Col3Text.OpenHelpUp = False
        Me.Row3Col3Text.PinCode = False
        Me.Row3Col3Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col3Text.TabIndex = 31
        Me.Row3Col3Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col3Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row1Col2Text
        '
        Me.Row1Col2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col2Text.AllowHelp = False
        Me.Row1Col2Text.AllowsNegative = False
        Me.Row1Col2Text.AllowsSpaces = True
        Me.Row1Col2Text.AllowType = True
        Me.Row1Col2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col2Text.CharCase = False
        Me.Row1Col2Text.conStr = Nothing
        Me.Row1Col2Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col2Text.EnableHelpButton = False
        Me.Row1Col2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col2Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col2Text.HasParentCntrl = True
        Me.Row1Col2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col2Text.HelpImage = Nothing
        Me.Row1Col2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col2Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col2Text.Location = New System.Drawing.Point(306, 166)
        Me.Row1Col2Text.MaxLength = 40
        Me.Row1Col2Text.MaxValue = 999999999999999.0R
        Me.Row1Col2Text.MinValue = 0R
        Me.Row1Col2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col2Text.Name = StringTable.Row1Col2Name()
        Me.Row1Col2Text.OpenHelpUp = False
        Me.Row1Col2Text.PinCode = False
        Me.Row1Col2Text.Size = New System.Drawing.Size(32, 21)
        Me.Row1Col2Text.TabIndex = 14
        Me.Row1Col2Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col2Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col2Text
        '
        Me.Row2Col2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col2Text.AllowHelp = False
        Me.Row2Col2Text.AllowsNegative = False
        Me.Row2Col2Text.AllowsSpaces = True
        Me.Row2Col2Text.AllowType = True
        Me.Row2Col2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col2Text.CharCase = False
        Me.Row2Col2Text.conStr = Nothing
        Me.Row2Col2Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col2Text.EnableHelpButton = False
        Me.Row2Col2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col2Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col2Text.HasParentCntrl = True
        Me.Row2Col2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col2Text.HelpImage = Nothing
        Me.Row2Col2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col2Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col2Text.Location = New System.Drawing.Point(306, 193)
        Me.Row2Col2Text.MaxLength = 40
        Me.Row2Col2Text.MaxValue = 999999999999999.0R
        Me.Row2Col2Text.MinValue = 0R
        Me.Row2Col2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col2Text.Name = StringTable.Row2Col2Name()
        Me.Row2Col2Text.OpenHelpUp = False
        Me.Row2Col2Text.PinCode = False
        Me.Row2Col2Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col2Text.TabIndex = 22
        Me.Row2Col2Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col2Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col2Text
        '
        Me.Row3Col2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col2Text.AllowHelp = False
        Me.Row3Col2Text.AllowsNegative = False
        Me.Row3Col2Text.AllowsSpaces = True
        Me.Row3Col2Text.AllowType = True
        Me.Row3Col2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col2Text.CharCase = False
        Me.Row3Col2Text.conStr = Nothing
        Me.Row3Col2Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col2Text.EnableHelpButton = False
        Me.Row3Col2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col2Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col2Text.HasParentCntrl = True
        Me.Row3Col2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col2Text.HelpImage = Nothing
        Me.Row3Col2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col2Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col2Text.Location = New System.Drawing.Point(306, 220)
        Me.Row3Col2Text.MaxLength = 40
        Me.Row3Col2Text.MaxValue = 999999999999999.0R
        Me.Row3Col2Text.MinValue = 0R
        Me.Row3Col2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col2Text.Name = StringTable.Row3Col2Name()
        Me.Row3Col2Text.OpenHelpUp = False
        Me.Row3Col2Text.PinCode = False
        Me.Row3Col2Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col2Text.TabIndex = 30
        Me.Row3Col2Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col2Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightHeadLabel
        '
        Me.RightHeadLabel.AutoSize = True
        Me.RightHeadLabel.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' FromArgb with three components yields an opaque colour (alpha 255): red 128, green 64,
        ' blue 0. The nested CType calls only turn each Byte literal into an Integer. Both heading
        ' labels use this colour.
        Me.RightHeadLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        ' This places the label roughly centred over grid columns 5 to 8. That group spans 462 to
        ' 609, centre 535.5; the label spans 515 to 548, centre 531.5. AutoSize recomputes the
        ' width from the caption while the left edge stays at 515, so a longer caption pushes the
        ' centre right, and the Location has to move to re-centre it.
        Me.RightHeadLabel.Location = New System.Drawing.Point(515, 148)
        Me.RightHeadLabel.Name = StringTable.CachedString399()
        Me.RightHeadLabel.Size = New System.Drawing.Size(33, 15)
        ' Labels never take focus. This TabIndex of 24, the same value Row2Col4Text has, leaves
        ' the tab order of the boxes unchanged, and so do the other label TabIndex values that
        ' repeat a box's value.
        Me.RightHeadLabel.TabIndex = 24
        Me.RightHeadLabel.Text = StringTable.RightHeadCaption()
        '
        'LeftHeadLabel
        '
        Me.LeftHeadLabel.AutoSize = True
        Me.LeftHeadLabel.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftHeadLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        ' This places the label roughly centred over grid columns 1 to 4. That group spans 268 to
        ' 415, centre 341.5; the label spans 330 to 357, centre 343.5. It sits at y = 147, one
        ' pixel above the right-hand heading at 148.
        Me.LeftHeadLabel.Location = New System.Drawing.Point(330, 147)
        Me.LeftHeadLabel.Name = StringTable.LeftHeadLabelName()
        Me.LeftHeadLabel.Size = New System.Drawing.Size(27, 15)
        Me.LeftHeadLabel.TabIndex = 23
        Me.LeftHeadLabel.Text = StringTable.LeftHeadCaption()
        '
        'Row1Col1Text
        '
        Me.Row1Col1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row1Col1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row1Col1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row1Col1Text.AllowHelp = False
        Me.Row1Col1Text.AllowsNegative = False
        Me.Row1Col1Text.AllowsSpaces = True
        Me.Row1Col1Text.AllowType = True
        Me.Row1Col1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row1Col1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row1Col1Text.CharCase = False
        Me.Row1Col1Text.conStr = Nothing
        Me.Row1Col1Text.DecimalsPlaces = CType(0, Short)
        Me.Row1Col1Text.EnableHelpButton = False
        Me.Row1Col1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row1Col1Text.ForeColor = System.Drawing.Color.Black
        Me.Row1Col1Text.HasParentCntrl = True
        Me.Row1Col1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row1Col1Text.HelpImage = Nothing
        Me.Row1Col1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row1Col1Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row1Col1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row1Col1Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row1Col1Text.Location = New System.Drawing.Point(268, 166)
        Me.Row1Col1Text.MaxLength = 40
        Me.Row1Col1Text.MaxValue = 999999999999999.0R
        Me.Row1Col1Text.MinValue = 0R
        Me.Row1Col1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row1Col1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row1Col1Text.Name = StringTable.Row1Col1Name()
        Me.Row1Col1Text.OpenHelpUp = False
        Me.Row1Col1Text.PinCode = False
        Me.Row1Col1Text.Size = New System.Drawing.Size(32, 21)
        ' 13 is the first grid index, straight after Pglen4 at 12.
        Me.Row1Col1Text.TabIndex = 13
        Me.Row1Col1Text.TableName = StringTable.DefaultFieldName()
        Me.Row1Col1Text.Text = StringTable.DefaultBoxText()
        Me.Row1Col1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row2Col1Text
        '
        Me.Row2Col1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row2Col1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row2Col1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row2Col1Text.AllowHelp = False
        Me.Row2Col1Text.AllowsNegative = False
        Me.Row2Col1Text.AllowsSpaces = True
        Me.Row2Col1Text.AllowType = True
        Me.Row2Col1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row2Col1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row2Col1Text.CharCase = False
        Me.Row2Col1Text.conStr = Nothing
        Me.Row2Col1Text.DecimalsPlaces = CType(0, Short)
        Me.Row2Col1Text.EnableHelpButton = False
        Me.Row2Col1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Col1Text.ForeColor = System.Drawing.Color.Black
        Me.Row2Col1Text.HasParentCntrl = True
        Me.Row2Col1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row2Col1Text.HelpImage = Nothing
        Me.Row2Col1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row2Col1Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row2Col1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row2Col1Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row2Col1Text.Location = New System.Drawing.Point(268, 193)
        Me.Row2Col1Text.MaxLength = 40
        Me.Row2Col1Text.MaxValue = 999999999999999.0R
        Me.Row2Col1Text.MinValue = 0R
        Me.Row2Col1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row2Col1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row2Col1Text.Name = StringTable.Row2Col1Name()
        Me.Row2Col1Text.OpenHelpUp = False
        Me.Row2Col1Text.PinCode = False
        Me.Row2Col1Text.Size = New System.Drawing.Size(32, 21)
        Me.Row2Col1Text.TabIndex = 21
        Me.Row2Col1Text.TableName = StringTable.DefaultFieldName()
        Me.Row2Col1Text.Text = StringTable.DefaultBoxText()
        Me.Row2Col1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Row3Col1Text
        '
        Me.Row3Col1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Row3Col1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Row3Col1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Row3Col1Text.AllowHelp = False
        Me.Row3Col1Text.AllowsNegative = False
        Me.Row3Col1Text.AllowsSpaces = True
        Me.Row3Col1Text.AllowType = True
        Me.Row3Col1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Row3Col1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Row3Col1Text.CharCase = False
        Me.Row3Col1Text.conStr = Nothing
        Me.Row3Col1Text.DecimalsPlaces = CType(0, Short)
        Me.Row3Col1Text.EnableHelpButton = False
        Me.Row3Col1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Col1Text.ForeColor = System.Drawing.Color.Black
        Me.Row3Col1Text.HasParentCntrl = True
        Me.Row3Col1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Row3Col1Text.HelpImage = Nothing
        Me.Row3Col1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Row3Col1Text.InActiveBackColor = System.Drawing.Color.White
        Me.Row3Col1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Row3Col1Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Row3Col1Text.Location = New System.Drawing.Point(268, 220)
        Me.Row3Col1Text.MaxLength = 40
        Me.Row3Col1Text.MaxValue = 999999999999999.0R
        Me.Row3Col1Text.MinValue = 0R
        Me.Row3Col1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Row3Col1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Row3Col1Text.Name = StringTable.Row3Col1Name()
        Me.Row3Col1Text.OpenHelpUp = False
        Me.Row3Col1Text.PinCode = False
        Me.Row3Col1Text.Size = New System.Drawing.Size(32, 21)
        Me.Row3Col1Text.TabIndex = 29
        Me.Row3Col1Text.TableName = StringTable.DefaultFieldName()
        Me.Row3Col1Text.Text = StringTable.DefaultBoxText()
        Me.Row3Col1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftButton
        '
        Me.LeftButton.BackColor = System.Drawing.Color.Snow
        Me.LeftButton.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.LeftButton.FlatAppearance.BorderSize = 3
        Me.LeftButton.Font = New System.Drawing.Font(StringTable.BaseFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftButton.ForeColor = System.Drawing.Color.Black
        Me.LeftButton.Location = New System.Drawing.Point(57, 361)
        Me.LeftButton.Name = StringTable.LeftButtonName()
        Me.LeftButton.Size = New System.Drawing.Size(60, 40)
        Me.LeftButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Others
        ' At 54 this button comes one step after RightButton's 53. Tab therefore goes from the
        ' last Mc box (52) to the right-hand button and only then to the left-hand one.
        Me.LeftButton.TabIndex = 54
        Me.LeftButton.Text = StringTable.LeftButtonCaption()
        ' With visual styles enabled, a standard button that has UseVisualStyleBackColor on is
        ' painted in the theme's background and ignores BackColor. Turning it off is what lets the
        ' Snow colour above show.
        Me.LeftButton.UseVisualStyleBackColor = False
        '
        'RightButton
        '
        Me.RightButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RightButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RightButton.FlatAppearance.BorderSize = 3
        ' Shown while the button is pressed, a darker shade than its resting BackColor of 192,
        ' 255, 192.
        Me.RightButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RightButton.Font = New System.Drawing.Font(StringTable.BaseFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightButton.ForeColor = System.Drawing.Color.Black
        Me.RightButton.Location = New System.Drawing.Point(648, 361)
        Me.RightButton.Name = StringTable.RightButtonName()
        Me.RightButton.Size = New System.Drawing.Size(60, 40)
        Me.RightButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Others
        Me.RightButton.TabIndex = 53
        Me.RightButton.Text = StringTable.GetText15541()
        Me.RightButton.UseVisualStyleBackColor = False
        '
        'Row4Label
        '
        Me.Row4Label.AutoSize = True
        Me.Row4Label.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row4Label.Location = New System.Drawing.Point(150, 248)
        Me.Row4Label.Name = StringTable.CachedString411()
        Me.Row4Label.Size = New System.Drawing.Size(76, 15)
        Me.Row4Label.TabIndex = 4
        Me.Row4Label.Text = StringTable.Row4Caption()
        '
        'Row3Label
        '
        Me.Row3Label.AutoSize = True
        Me.Row3Label.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row3Label.Location = New System.Drawing.Point(150, 222)
        Me.Row3Label.Name = StringTable.CachedString523()
        Me.Row3Label.Size = New System.Drawing.Size(99, 15)
        Me.Row3Label.TabIndex = 3
        Me.Row3Label.Text = StringTable.Row3Caption()
        '
        'Row2Label
        '
        Me.Row2Label.AutoSize = True
        Me.Row2Label.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row2Label.Location = New System.Drawing.Point(150, 196)
        Me.Row2Label.Name = StringTable.Row2LabelName()
        Me.Row2Label.Size = New System.Drawing.Size(78, 15)
        Me.Row2Label.TabIndex = 2
        Me.Row2Label.Text = StringTable.Row2Caption()
        '
        'Row1Label
        '
        Me.Row1Label.AutoSize = True
        Me.Row1Label.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Row labels start at x = 150 and sit 1 to 4 pixels below the top of their boxes (170
        ' against 166, 196 against 193, 222 against 220, 248 against 247). That lines the
        ' 15-pixel-high text up roughly with the middle of the 21-pixel boxes.
        Me.Row1Label.Location = New System.Drawing.Point(150, 170)
        Me.Row1Label.Name = StringTable.CachedString401()
        Me.Row1Label.Size = New System.Drawing.Size(40, 15)
        Me.Row1Label.TabIndex = 1
        Me.Row1Label.Text = StringTable.Row1Caption()
        '
        'TopRow8Text
        '
        Me.TopRow8Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow8Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow8Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow8Text.AllowHelp = False
        Me.TopRow8Text.AllowsNegative = False
        Me.TopRow8Text.AllowsSpaces = True
        Me.TopRow8Text.AllowType = True
        Me.TopRow8Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow8Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow8Text.CharCase = False
        Me.TopRow8Text.conStr = Nothing
        Me.TopRow8Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow8Text.EnableHelpButton = False
        Me.TopRow8Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow8Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow8Text.HasParentCntrl = True
        Me.TopRow8Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow8Text.HelpImage = Nothing
        Me.TopRow8Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow8Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow8Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow8Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow8Text.Location = New System.Drawing.Point(539, 90)
        Me.TopRow8Text.MaxLength = 40
        Me.TopRow8Text.MaxValue = 999999999999999.0R
        Me.TopRow8Text.MinValue = 0R
        Me.TopRow8Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow8Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow8Text.Name = StringTable.TopRow8Name()
        Me.TopRow8Text.OpenHelpUp = False
        Me.TopRow8Text.PinCode = False
        Me.TopRow8Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow8Text.TabIndex = 7
        Me.TopRow8Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow8Text.Text = StringTable.DefaultBoxText()
        Me.TopRow8Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow7Text
        '
        Me.TopRow7Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow7Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow7Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow7Text.AllowHelp = False
        Me.TopRow7Text.AllowsNegative = False
        Me.TopRow7Text.AllowsSpaces = True
        Me.TopRow7Text.AllowType = True
        Me.TopRow7Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow7Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow7Text.CharCase = False
        Me.TopRow7Text.conStr = Nothing
        Me.TopRow7Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow7Text.EnableHelpButton = False
        Me.TopRow7Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow7Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow7Text.HasParentCntrl = True
        Me.TopRow7Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow7Text.HelpImage = Nothing
        Me.TopRow7Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow7Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow7Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow7Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow7Text.Location = New System.Drawing.Point(500, 90)
        Me.TopRow7Text.MaxLength = 40
        Me.TopRow7Text.MaxValue = 999999999999999.0R
        Me.TopRow7Text.MinValue = 0R
        Me.TopRow7Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow7Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow7Text.Name = StringTable.TopRow7Name()
        Me.TopRow7Text.OpenHelpUp = False
        Me.TopRow7Text.PinCode = False
        Me.TopRow7Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow7Text.TabIndex = 6
        Me.TopRow7Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow7Text.Text = StringTable.DefaultBoxText()
        Me.TopRow7Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow6Text
        '
        Me.TopRow6Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow6Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow6Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow6Text.AllowHelp = False
        Me.TopRow6Text.AllowsNegative = False
        Me.TopRow6Text.AllowsSpaces = True
        Me.TopRow6Text.AllowType = True
        Me.TopRow6Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow6Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow6Text.CharCase = False
        Me.TopRow6Text.conStr = Nothing
        Me.TopRow6Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow6Text.EnableHelpButton = False
        Me.TopRow6Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow6Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow6Text.HasParentCntrl = True
        Me.TopRow6Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow6Text.HelpImage = Nothing
        Me.TopRow6Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow6Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow6Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow6Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow6Text.Location = New System.Drawing.Point(462, 90)
        Me.TopRow6Text.MaxLength = 40
        Me.TopRow6Text.MaxValue = 999999999999999.0R
        Me.TopRow6Text.MinValue = 0R
        Me.TopRow6Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow6Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow6Text.Name = StringTable.TopRow6Name()
        Me.TopRow6Text.OpenHelpUp = False
        Me.TopRow6Text.PinCode = False
        Me.TopRow6Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow6Text.TabIndex = 5
        Me.TopRow6Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow6Text.Text = StringTable.DefaultBoxText()
        Me.TopRow6Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow5Text
        '
        Me.TopRow5Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow5Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow5Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow5Text.AllowHelp = False
        Me.TopRow5Text.AllowsNegative = False
        Me.TopRow5Text.AllowsSpaces = True
        Me.TopRow5Text.AllowType = True
        Me.TopRow5Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow5Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow5Text.CharCase = False
        Me.TopRow5Text.conStr = Nothing
        Me.TopRow5Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow5Text.EnableHelpButton = False
        Me.TopRow5Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow5Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow5Text.HasParentCntrl = True
        Me.TopRow5Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow5Text.HelpImage = Nothing
        Me.TopRow5Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow5Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow5Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow5Text.InActiveForeColor = System.Drawing.Color.Black
        ' At x = 424, TopRow5 fills the 79-pixel gap between grid columns 4 (383) and 5 (462), so
        ' the top row is nine boxes at an even pitch of about 38 pixels with no break. As a result
        ' TopRow6 to TopRow9 (462, 500, 539, 577) sit over grid columns 5 to 8, one column number
        ' lower than their own.
        Me.TopRow5Text.Location = New System.Drawing.Point(424, 90)
        Me.TopRow5Text.MaxLength = 40
        Me.TopRow5Text.MaxValue = 999999999999999.0R
        Me.TopRow5Text.MinValue = 0R
        Me.TopRow5Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow5Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow5Text.Name = StringTable.TopRow5Name()
        Me.TopRow5Text.OpenHelpUp = False
        Me.TopRow5Text.PinCode = False
        Me.TopRow5Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow5Text.TabIndex = 4
        Me.TopRow5Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow5Text.Text = StringTable.DefaultBoxText()
        Me.TopRow5Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow4Text
        '
        Me.TopRow4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow4Text.AllowHelp = False
        Me.TopRow4Text.AllowsNegative = False
        Me.TopRow4Text.AllowsSpaces = True
        Me.TopRow4Text.AllowType = True
        Me.TopRow4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow4Text.CharCase = False
        Me.TopRow4Text.conStr = Nothing
        Me.TopRow4Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow4Text.EnableHelpButton = False
        Me.TopRow4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow4Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow4Text.HasParentCntrl = True
        Me.TopRow4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow4Text.HelpImage = Nothing
        Me.TopRow4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow4Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow4Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow4Text.Location = New System.Drawing.Point(384, 90)
        Me.TopRow4Text.MaxLength = 40
        Me.TopRow4Text.MaxValue = 999999999999999.0R
        Me.TopRow4Text.MinValue = 0R
        Me.TopRow4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow4Text.Name = StringTable.TopRow4Name()
        Me.TopRow4Text.OpenHelpUp = False
        Me.TopRow4Text.PinCode = False
        Me.TopRow4Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow4Text.TabIndex = 3
        Me.TopRow4Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow4Text.Text = StringTable.DefaultBoxText()
        Me.TopRow4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow3Text
        '
        Me.TopRow3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow3Text.AllowHelp = False
        Me.TopRow3Text.AllowsNegative = False
        Me.TopRow3Text.AllowsSpaces = True
        Me.TopRow3Text.AllowType = True
        Me.TopRow3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow3Text.CharCase = False
        Me.TopRow3Text.conStr = Nothing
        Me.TopRow3Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow3Text.EnableHelpButton = False
        Me.TopRow3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow3Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow3Text.HasParentCntrl = True
        Me.TopRow3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow3Text.HelpImage = Nothing
        Me.TopRow3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow3Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow3Text.Location = New System.Drawing.Point(346, 90)
        Me.TopRow3Text.MaxLength = 40
        Me.TopRow3Text.MaxValue = 999999999999999.0R
        Me.TopRow3Text.MinValue = 0R
        Me.TopRow3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow3Text.Name = StringTable.TopRow3Name()
        Me.TopRow3Text.OpenHelpUp = False
        Me.TopRow3Text.PinCode = False
        Me.TopRow3Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow3Text.TabIndex = 2
        Me.TopRow3Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow3Text.Text = StringTable.DefaultBoxText()
        Me.TopRow3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow2Text
        '
        Me.TopRow2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow2Text.AllowHelp = False
        Me.TopRow2Text.AllowsNegative = False
        Me.TopRow2Text.AllowsSpaces = True
        Me.TopRow2Text.AllowType = True
        Me.TopRow2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow2Text.CharCase = False
        Me.TopRow2Text.conStr = Nothing
        Me.TopRow2Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow2Text.EnableHelpButton = False
        Me.TopRow2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow2Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow2Text.HasParentCntrl = True
        Me.TopRow2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow2Text.HelpImage = Nothing
        Me.TopRow2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow2Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow2Text.Location = New System.Drawing.Point(307, 90)
        Me.TopRow2Text.MaxLength = 40
        Me.TopRow2Text.MaxValue = 999999999999999.0R
        Me.TopRow2Text.MinValue = 0R
        Me.TopRow2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow2Text.Name = StringTable.TopRow2Name()
        Me.TopRow2Text.OpenHelpUp = False
        Me.TopRow2Text.PinCode = False
        Me.TopRow2Text.Size = New System.Drawing.Size(32, 21)
        Me.TopRow2Text.TabIndex = 1
        Me.TopRow2Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow2Text.Text = StringTable.DefaultBoxText()
        Me.TopRow2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRow1Text
        '
        Me.TopRow1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow1Text.AllowHelp = False
        Me.TopRow1Text.AllowsNegative = False
        Me.TopRow1Text.AllowsSpaces = True
        Me.TopRow1Text.AllowType = True
        Me.TopRow1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow1Text.CharCase = False
        Me.TopRow1Text.conStr = Nothing
        Me.TopRow1Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow1Text.EnableHelpButton = False
        Me.TopRow1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow1Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow1Text.HasParentCntrl = True
        Me.TopRow1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow1Text.HelpImage = Nothing
        Me.TopRow1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow1Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow1Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow1Text.Location = New System.Drawing.Point(269, 90)
        Me.TopRow1Text.MaxLength = 40
        Me.TopRow1Text.MaxValue = 999999999999999.0R
        Me.TopRow1Text.MinValue = 0R
        Me.TopRow1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow1Text.Name = StringTable.TopRow1Name()
        Me.TopRow1Text.OpenHelpUp = False
        Me.TopRow1Text.PinCode = False
        Me.TopRow1Text.Size = New System.Drawing.Size(32, 21)
        ' At 0 this box is first in the tab order, so it receives focus when the form is shown
        ' unless code sets ActiveControl to another control.
        Me.TopRow1Text.TabIndex = 0
        Me.TopRow1Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow1Text.Text = StringTable.DefaultBoxText()
        Me.TopRow1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TopRowLabel
        '
        Me.TopRowLabel.AutoSize = True
        Me.TopRowLabel.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' This label sits at x = 151, one pixel right of the grid's row labels at 150. At y = 94
        ' it is 4 pixels below the top row's boxes at 90.
        Me.TopRowLabel.Location = New System.Drawing.Point(151, 94)
        Me.TopRowLabel.Name = StringTable.GetString831()
        Me.TopRowLabel.Size = New System.Drawing.Size(73, 15)
        Me.TopRowLabel.TabIndex = 36
        Me.TopRowLabel.Text = StringTable.TopRowCaption()
        '
        'TopRow9Text
        '
        Me.TopRow9Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TopRow9Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TopRow9Text.ActiveForeColor = System.Drawing.Color.Red
        Me.TopRow9Text.AllowHelp = False
        Me.TopRow9Text.AllowsNegative = False
        Me.TopRow9Text.AllowsSpaces = True
        Me.TopRow9Text.AllowType = True
        Me.TopRow9Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.TopRow9Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TopRow9Text.CharCase = False
        Me.TopRow9Text.conStr = Nothing
        Me.TopRow9Text.DecimalsPlaces = CType(0, Short)
        Me.TopRow9Text.EnableHelpButton = False
        Me.TopRow9Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRow9Text.ForeColor = System.Drawing.Color.Black
        Me.TopRow9Text.HasParentCntrl = True
        Me.TopRow9Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.TopRow9Text.HelpImage = Nothing
        Me.TopRow9Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.TopRow9Text.InActiveBackColor = System.Drawing.Color.White
        Me.TopRow9Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TopRow9Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TopRow9Text.Location = New System.Drawing.Point(577, 90)
        Me.TopRow9Text.MaxLength = 40
        Me.TopRow9Text.MaxValue = 999999999999999.0R
        Me.TopRow9Text.MinValue = 0R
        Me.TopRow9Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TopRow9Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.TopRow9Text.Name = StringTable.TopRow9Name()
        Me.TopRow9Text.OpenHelpUp = False
        Me.TopRow9Text.PinCode = False
        Me.TopRow9Text.Size = New System.Drawing.Size(32, 21)
        ' TabIndex 8 keeps this box last in the top row even though it is created and configured
        ' after the other eight.
        Me.TopRow9Text.TabIndex = 8
        Me.TopRow9Text.TableName = StringTable.DefaultFieldName()
        Me.TopRow9Text.Text = StringTable.DefaultBoxText()
        Me.TopRow9Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PglenLabel
        '
        Me.PglenLabel.AutoSize = True
        Me.PglenLabel.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' At 91 pixels wide from x = 151, this label ends at 242, clear of the first Pglen box at
        ' 269.
        Me.PglenLabel.Location = New System.Drawing.Point(151, 121)
        Me.PglenLabel.Name = StringTable.PglenLabelName()
        Me.PglenLabel.Size = New System.Drawing.Size(91, 15)
        Me.PglenLabel.TabIndex = 213
        Me.PglenLabel.Text = StringTable.PglenCaption()
        '
        'Pglen1Text
        '
        Me.Pglen1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Pglen1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Pglen1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Pglen1Text.AllowHelp = False
        Me.Pglen1Text.AllowsNegative = False
        Me.Pglen1Text.AllowsSpaces = True
        Me.Pglen1Text.AllowType = True
        Me.Pglen1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Pglen1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Pglen1Text.CharCase = False
        Me.Pglen1Text.conStr = Nothing
        Me.Pglen1Text.DecimalsPlaces = CType(0, Short)
        Me.Pglen1Text.EnableHelpButton = False
        Me.Pglen1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pglen1Text.ForeColor = System.Drawing.Color.Black
        Me.Pglen1Text.HasParentCntrl = True
        Me.Pglen1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Pglen1Text.HelpImage = Nothing
        Me.Pglen1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Pglen1Text.InActiveBackColor = System.Drawing.Color.White
        Me.Pglen1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Pglen1Text.InActiveForeColor = System.Drawing.Color.Black
        ' The four Pglen boxes use only the left group's positions: x = 269, 307, 346 and 384,
        ' aligned with TopRow1 to TopRow4, on a row at y = 117. They take TabIndex 9 to 12,
        ' between the top row and the grid.
        Me.Pglen1Text.Location = New System.Drawing.Point(269, 117)
        Me.Pglen1Text.MaxLength = 40
        Me.Pglen1Text.MaxValue = 999999999999999.0R
        Me.Pglen1Text.MinValue = 0R
        Me.Pglen1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Pglen1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Pglen1Text.Name = StringTable.Pglen1Name()
        Me.Pglen1Text.OpenHelpUp = False
        Me.Pglen1Text.PinCode = False
        Me.Pglen1Text.Size = New System.Drawing.Size(32, 21)
        Me.Pglen1Text.TabIndex = 9
        Me.Pglen1Text.TableName = StringTable.DefaultFieldName()
        Me.Pglen1Text.Text = StringTable.DefaultBoxText()
        Me.Pglen1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pglen2Text
        '
        Me.Pglen2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Pglen2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Pglen2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Pglen2Text.AllowHelp = False
        Me.Pglen2Text.AllowsNegative = False
        Me.Pglen2Text.AllowsSpaces = True
        Me.Pglen2Text.AllowType = True
        Me.Pglen2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Pglen2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Pglen2Text.CharCase = False
        Me.Pglen2Text.conStr = Nothing
        Me.Pglen2Text.DecimalsPlaces = CType(0, Short)
        Me.Pglen2Text.EnableHelpButton = False
        Me.Pglen2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pglen2Text.ForeColor = System.Drawing.Color.Black
        Me.Pglen2Text.HasParentCntrl = True
        Me.Pglen2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Pglen2Text.HelpImage = Nothing
        Me.Pglen2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Pglen2Text.InActiveBackColor = System.Drawing.Color.White
        Me.Pglen2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Pglen2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Pglen2Text.Location = New System.Drawing.Point(307, 117)
        Me.Pglen2Text.MaxLength = 40
        Me.Pglen2Text.MaxValue = 999999999999999.0R
        Me.Pglen2Text.MinValue = 0R
        Me.Pglen2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Pglen2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Pglen2Text.Name = StringTable.Pglen2Name()
        Me.Pglen2Text.OpenHelpUp = False
        Me.Pglen2Text.PinCode = False
        Me.Pglen2Text.Size = New System.Drawing.Size(32, 21)
        Me.Pglen2Text.TabIndex = 10
        Me.Pglen2Text.TableName = StringTable.DefaultFieldName()
        Me.Pglen2Text.Text = StringTable.DefaultBoxText()
        Me.Pglen2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pglen3Text
        '
        Me.Pglen3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Pglen3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Pglen3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Pglen3Text.AllowHelp = False
        Me.Pglen3Text.AllowsNegative = False
        Me.Pglen3Text.AllowsSpaces = True
        Me.Pglen3Text.AllowType = True
        Me.Pglen3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Pglen3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Pglen3Text.CharCase = False
        Me.Pglen3Text.conStr = Nothing
        Me.Pglen3Text.DecimalsPlaces = CType(0, Short)
        Me.Pglen3Text.EnableHelpButton = False
        Me.Pglen3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pglen3Text.ForeColor = System.Drawing.Color.Black
        Me.Pglen3Text.HasParentCntrl = True
        Me.Pglen3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Pglen3Text.HelpImage = Nothing
        Me.Pglen3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Pglen3Text.InActiveBackColor = System.Drawing.Color.White
        Me.Pglen3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Pglen3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Pglen3Text.Location = New System.Drawing.Point(346, 117)
        Me.Pglen3Text.MaxLength = 40
        Me.Pglen3Text.MaxValue = 999999999999999.0R
        Me.Pglen3Text.MinValue = 0R
        Me.Pglen3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Pglen3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Pglen3Text.Name = StringTable.Pglen3Name()
        Me.Pglen3Text.OpenHelpUp = False
        Me.Pglen3Text.PinCode = False
        Me.Pglen3Text.Size = New System.Drawing.Size(32, 21)
        Me.Pglen3Text.TabIndex = 11
        Me.Pglen3Text.TableName = StringTable.DefaultFieldName()
        Me.Pglen3Text.Text = StringTable.DefaultBoxText()
        Me.Pglen3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pglen4Text
        '
        Me.Pglen4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Pglen4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Pglen4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Pglen4Text.AllowHelp = False
        Me.Pglen4Text.AllowsNegative = False
        Me.Pglen4Text.AllowsSpaces = True
        Me.Pglen4Text.AllowType = True
        Me.Pglen4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Pglen4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Pglen4Text.CharCase = False
        Me.Pglen4Text.conStr = Nothing
        Me.Pglen4Text.DecimalsPlaces = CType(0, Short)
        Me.Pglen4Text.EnableHelpButton = False
        Me.Pglen4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pglen4Text.ForeColor = System.Drawing.Color.Black
        Me.Pglen4Text.HasParentCntrl = True
        Me.Pglen4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Pglen4Text.HelpImage = Nothing
        Me.Pglen4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Pglen4Text.InActiveBackColor = System.Drawing.Color.White
        Me.Pglen4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Pglen4Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Pglen4Text.Location = New System.Drawing.Point(384, 117)
        Me.Pglen4Text.MaxLength = 40
        Me.Pglen4Text.MaxValue = 999999999999999.0R
        Me.Pglen4Text.MinValue = 0R
        Me.Pglen4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Pglen4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Pglen4Text.Name = StringTable.Pglen4Name()
        Me.Pglen4Text.OpenHelpUp = False
        Me.Pglen4Text.PinCode = False
        Me.Pglen4Text.Size = New System.Drawing.Size(32, 21)
        Me.Pglen4Text.TabIndex = 12
        Me.Pglen4Text.TableName = StringTable.DefaultFieldName()
        Me.Pglen4Text.Text = StringTable.DefaultBoxText()
        Me.Pglen4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc8Text
        '
        Me.Mc8Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc8Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc8Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc8Text.AllowHelp = False
        Me.Mc8Text.AllowsNegative = False
        Me.Mc8Text.AllowsSpaces = True
        Me.Mc8Text.AllowType = True
        Me.Mc8Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc8Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc8Text.CharCase = False
        Me.Mc8Text.conStr = Nothing
        Me.Mc8Text.DecimalsPlaces = CType(0, Short)
        Me.Mc8Text.EnableHelpButton = False
        Me.Mc8Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc8Text.ForeColor = System.Drawing.Color.Black
        Me.Mc8Text.HasParentCntrl = True
        Me.Mc8Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc8Text.HelpImage = Nothing
        Me.Mc8Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc8Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc8Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc8Text.InActiveForeColor = System.Drawing.Color.Black
        ' The Mc boxes form a fifth grid row at y = 274, 27 pixels below row 4, with Mc1 to Mc8 in
        ' grid columns 1 to 8. Their TabIndex 45 to 52 continues straight on from Row4Col8 at 44.
        Me.Mc8Text.Location = New System.Drawing.Point(577, 274)
        Me.Mc8Text.MaxLength = 40
        Me.Mc8Text.MaxValue = 999999999999999.0R
        Me.Mc8Text.MinValue = 0R
        Me.Mc8Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc8Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc8Text.Name = StringTable.Mc8Name()
        Me.Mc8Text.OpenHelpUp = False
        Me.Mc8Text.PinCode = False
        Me.Mc8Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc8Text.TabIndex = 52
        Me.Mc8Text.TableName = StringTable.DefaultFieldName()
        Me.Mc8Text.Text = StringTable.DefaultBoxText()
        Me.Mc8Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc7Text
        '
        Me.Mc7Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc7Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc7Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc7Text.AllowHelp = False
        Me.Mc7Text.AllowsNegative = False
        Me.Mc7Text.AllowsSpaces = True
        Me.Mc7Text.AllowType = True
        Me.Mc7Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc7Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc7Text.CharCase = False
        Me.Mc7Text.conStr = Nothing
        Me.Mc7Text.DecimalsPlaces = CType(0, Short)
        Me.Mc7Text.EnableHelpButton = False
        Me.Mc7Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc7Text.ForeColor = System.Drawing.Color.Black
        Me.Mc7Text.HasParentCntrl = True
        Me.Mc7Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc7Text.HelpImage = Nothing
        Me.Mc7Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc7Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc7Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc7Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc7Text.Location = New System.Drawing.Point(539, 274)
        Me.Mc7Text.MaxLength = 40
        Me.Mc7Text.MaxValue = 999999999999999.0R
        Me.Mc7Text.MinValue = 0R
        Me.Mc7Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc7Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc7Text.Name = StringTable.Mc7Name()
        Me.Mc7Text.OpenHelpUp = False
        Me.Mc7Text.PinCode = False
        Me.Mc7Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc7Text.TabIndex = 51
        Me.Mc7Text.TableName = StringTable.DefaultFieldName()
        Me.Mc7Text.Text = StringTable.DefaultBoxText()
        Me.Mc7Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc6Text
        '
        Me.Mc6Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc6Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc6Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc6Text.AllowHelp = False
        Me.Mc6Text.AllowsNegative = False
        Me.Mc6Text.AllowsSpaces = True
        Me.Mc6Text.AllowType = True
        Me.Mc6Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc6Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc6Text.CharCase = False
        Me.Mc6Text.conStr = Nothing
        Me.Mc6Text.DecimalsPlaces = CType(0, Short)
        Me.Mc6Text.EnableHelpButton = False
        Me.Mc6Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc6Text.ForeColor = System.Drawing.Color.Black
        Me.Mc6Text.HasParentCntrl = True
        Me.Mc6Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc6Text.HelpImage = Nothing
        Me.Mc6Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc6Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc6Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc6Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc6Text.Location = New System.Drawing.Point(500, 274)
        Me.Mc6Text.MaxLength = 40
        Me.Mc6Text.MaxValue = 999999999999999.0R
        Me.Mc6Text.MinValue = 0R
        Me.Mc6Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc6Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc6Text.Name = StringTable.Mc6Name()
        Me.Mc6Text.OpenHelpUp = False
        Me.Mc6Text.PinCode = False
        Me.Mc6Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc6Text.TabIndex = 50
        Me.Mc6Text.TableName = StringTable.DefaultFieldName()
        Me.Mc6Text.Text = StringTable.DefaultBoxText()
        Me.Mc6Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc5Text
        '
        Me.Mc5Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc5Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc5Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc5Text.AllowHelp = False
        Me.Mc5Text.AllowsNegative = False
        Me.Mc5Text.AllowsSpaces = True
        Me.Mc5Text.AllowType = True
        Me.Mc5Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc5Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc5Text.CharCase = False
        Me.Mc5Text.conStr = Nothing
        Me.Mc5Text.DecimalsPlaces = CType(0, Short)
        Me.Mc5Text.EnableHelpButton = False
        Me.Mc5Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc5Text.ForeColor = System.Drawing.Color.Black
        Me.Mc5Text.HasParentCntrl = True
        Me.Mc5Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc5Text.HelpImage = Nothing
        Me.Mc5Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc5Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc5Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc5Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc5Text.Location = New System.Drawing.Point(462, 274)
        Me.Mc5Text.MaxLength = 40
        Me.Mc5Text.MaxValue = 999999999999999.0R
        Me.Mc5Text.MinValue = 0R
        Me.Mc5Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc5Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc5Text.Name = StringTable.Mc5Name()
        Me.Mc5Text.OpenHelpUp = False
        Me.Mc5Text.PinCode = False
        Me.Mc5Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc5Text.TabIndex = 49
        Me.Mc5Text.TableName = StringTable.DefaultFieldName()
        Me.Mc5Text.Text = StringTable.DefaultBoxText()
        Me.Mc5Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc4Text
        '
        Me.Mc4Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc4Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc4Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc4Text.AllowHelp = False
        Me.Mc4Text.AllowsNegative = False
        Me.Mc4Text.AllowsSpaces = True
        Me.Mc4Text.AllowType = True
        Me.Mc4Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc4Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc4Text.CharCase = False
        Me.Mc4Text.conStr = Nothing
        Me.Mc4Text.DecimalsPlaces = CType(0, Short)
        Me.Mc4Text.EnableHelpButton = False
        Me.Mc4Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc4Text.ForeColor = System.Drawing.Color.Black
        Me.Mc4Text.HasParentCntrl = True
        Me.Mc4Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc4Text.HelpImage = Nothing
        Me.Mc4Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc4Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc4Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc4Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc4Text.Location = New System.Drawing.Point(383, 273)
        Me.Mc4Text.MaxLength = 40
        Me.Mc4Text.MaxValue = 999999999999999.0R
        Me.Mc4Text.MinValue = 0R
        Me.Mc4Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc4Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc4Text.Name = StringTable.Mc4Name()
        Me.Mc4Text.OpenHelpUp = False
        Me.Mc4Text.PinCode = False
        Me.Mc4Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc4Text.TabIndex = 48
        Me.Mc4Text.TableName = StringTable.DefaultFieldName()
        Me.Mc4Text.Text = StringTable.DefaultBoxText()
        Me.Mc4Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc3Text
        '
        Me.Mc3Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc3Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc3Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc3Text.AllowHelp = False
        Me.Mc3Text.AllowsNegative = False
        Me.Mc3Text.AllowsSpaces = True
        Me.Mc3Text.AllowType = True
        Me.Mc3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc3Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc3Text.CharCase = False
        Me.Mc3Text.conStr = Nothing
        Me.Mc3Text.DecimalsPlaces = CType(0, Short)
        Me.Mc3Text.EnableHelpButton = False
        Me.Mc3Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc3Text.ForeColor = System.Drawing.Color.Black
        Me.Mc3Text.HasParentCntrl = True
        Me.Mc3Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc3Text.HelpImage = Nothing
        Me.Mc3Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc3Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc3Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc3Text.Location = New System.Drawing.Point(345, 273)
        Me.Mc3Text.MaxLength = 40
        Me.Mc3Text.MaxValue = 999999999999999.0R
        Me.Mc3Text.MinValue = 0R
        Me.Mc3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc3Text.Name = StringTable.Mc3Name()
        Me.Mc3Text.OpenHelpUp = False
        Me.Mc3Text.PinCode = False
        Me.Mc3Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc3Text.TabIndex = 47
        Me.Mc3Text.TableName = StringTable.DefaultFieldName()
        Me.Mc3Text.Text = StringTable.DefaultBoxText()
        Me.Mc3Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc2Text
        '
        Me.Mc2Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc2Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc2Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc2Text.AllowHelp = False
        Me.Mc2Text.AllowsNegative = False
        Me.Mc2Text.AllowsSpaces = True
        Me.Mc2Text.AllowType = True
        Me.Mc2Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc2Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc2Text.CharCase = False
        Me.Mc2Text.conStr = Nothing
        Me.Mc2Text.DecimalsPlaces = CType(0, Short)
        Me.Mc2Text.EnableHelpButton = False
        Me.Mc2Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc2Text.ForeColor = System.Drawing.Color.Black
        Me.Mc2Text.HasParentCntrl = True
        Me.Mc2Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc2Text.HelpImage = Nothing
        Me.Mc2Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc2Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc2Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc2Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc2Text.Location = New System.Drawing.Point(306, 273)
        Me.Mc2Text.MaxLength = 40
        Me.Mc2Text.MaxValue = 999999999999999.0R
        Me.Mc2Text.MinValue = 0R
        Me.Mc2Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc2Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc2Text.Name = StringTable.Mc2Name()
        Me.Mc2Text.OpenHelpUp = False
        Me.Mc2Text.PinCode = False
        Me.Mc2Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc2Text.TabIndex = 46
        Me.Mc2Text.TableName = StringTable.DefaultFieldName()
        Me.Mc2Text.Text = StringTable.DefaultBoxText()
        Me.Mc2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mc1Text
        '
        Me.Mc1Text.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mc1Text.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Mc1Text.ActiveForeColor = System.Drawing.Color.Red
        Me.Mc1Text.AllowHelp = False
        Me.Mc1Text.AllowsNegative = False
        Me.Mc1Text.AllowsSpaces = True
        Me.Mc1Text.AllowType = True
        Me.Mc1Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ALLCAPS
        Me.Mc1Text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Mc1Text.CharCase = False
        Me.Mc1Text.conStr = Nothing
        Me.Mc1Text.DecimalsPlaces = CType(0, Short)
        Me.Mc1Text.EnableHelpButton = False
        Me.Mc1Text.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mc1Text.ForeColor = System.Drawing.Color.Black
        Me.Mc1Text.HasParentCntrl = True
        Me.Mc1Text.HelpFieldName = StringTable.DefaultFieldName()
        Me.Mc1Text.HelpImage = Nothing
        Me.Mc1Text.HelpKeyField = StringTable.DefaultFieldName()
        Me.Mc1Text.InActiveBackColor = System.Drawing.Color.White
        Me.Mc1Text.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.Mc1Text.InActiveForeColor = System.Drawing.Color.Black
        Me.Mc1Text.Location = New System.Drawing.Point(268, 273)
        Me.Mc1Text.MaxLength = 40
        Me.Mc1Text.MaxValue = 999999999999999.0R
        Me.Mc1Text.MinValue = 0R
        Me.Mc1Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Mc1Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SG
        Me.Mc1Text.Name = StringTable.Mc1Name()
        Me.Mc1Text.OpenHelpUp = False
        Me.Mc1Text.PinCode = False
        Me.Mc1Text.Size = New System.Drawing.Size(32, 21)
        Me.Mc1Text.TabIndex = 45
        Me.Mc1Text.TableName = StringTable.DefaultFieldName()
        Me.Mc1Text.Text = StringTable.DefaultBoxText()
        Me.Mc1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringTable.BaseFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' This is the widest row caption: 116 pixels wide starting at x = 150, so it ends at 266,
        ' two pixels short of the first grid column at 268. AutoSize resizes it to whatever
        ' StringTable returns, so a longer caption would reach under Mc1Text. Mc1Text is added to
        ' Controls before this label, which puts it in front in z-order, so the box would cover
        ' the end of the caption.
        Me.Label3.Location = New System.Drawing.Point(150, 275)
        Me.Label3.Name = StringTable.CachedString606()
        Me.Label3.Size = New System.Drawing.Size(116, 15)
        Me.Label3.TabIndex = 216
        Me.Label3.Text = StringTable.Label3Caption()
        '
        'DataEntryForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' Font scaling multiplies every Location and Size above by the ratio of the form font's
        ' measured average character size to the 6 × 13 on the previous line. For example, a font
        ' measuring 7 × 15 scales x by 7/6 and y by 15/13. Grid column 1 would then move from 268
        ' to about 313, and row 1 from 166 to about 192.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        ' This is the client area, excluding border and title bar, and all Locations above are
        ' measured from its top-left corner. The lowest controls, the buttons, end at y = 401,
        ' well inside the height of 515.
        Me.ClientSize = New System.Drawing.Size(798, 515)
        ' Without a control box the title bar shows no close, minimise or maximise buttons and has
        ' no system menu.
        Me.ControlBox = False
        ' The order of these Add calls sets z-order and nothing else here: the first control added
        ' is frontmost. Tab order comes from the TabIndex values, and at their designed sizes no
        ' two controls overlap, so the order only matters if a caption grows. Every control
        ' constructed at the top of this method appears in this list; one left out would be
        ' configured but never shown.
        Me.Controls.Add(Me.Mc8Text)
        Me.Controls.Add(Me.Mc7Text)
        Me.Controls.Add(Me.Mc6Text)
        Me.Controls.Add(Me.Mc5Text)
        Me.Controls.Add(Me.Mc4Text)
        Me.Controls.Add(Me.Mc3Text)
        Me.Controls.Add(Me.Mc2Text)
        Me.Controls.Add(Me.Mc1Text)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PglenLabel)
        Me.Controls.Add(Me.Pglen1Text)
        Me.Controls.Add(Me.Pglen2Text)
        Me.Controls.Add(Me.Pglen3Text)
        Me.Controls.Add(Me.Pglen4Text)
        Me.Controls.Add(Me.TopRow9Text)
        Me.Controls.Add(Me.Row3Col8Text)
        Me.Controls.Add(Me.TopRow8Text)
        Me.Controls.Add(Me.Row4Col8Text)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.Row4Col7Text)
        Me.Controls.Add(Me.TopRow7Text)
        Me.Controls.Add(Me.Row4Col6Text)
        Me.Controls.Add(Me.Row4Col5Text)
        Me.Controls.Add(Me.TopRow6Text)
        Me.Controls.Add(Me.Row4Col4Text)
        Me.Controls.Add(Me.TopRow4Text)
        Me.Controls.Add(Me.Row4Col3Text)
        Me.Controls.Add(Me.TopRow5Text)
        Me.Controls.Add(Me.Row4Col2Text)
        Me.Controls.Add(Me.Row1Label)
        Me.Controls.Add(Me.Row4Col1Text)
        Me.Controls.Add(Me.Row2Label)
        Me.Controls.Add(Me.Row3Col7Text)
        Me.Controls.Add(Me.Row3Col6Text)
        Me.Controls.Add(Me.TopRow3Text)
        Me.Controls.Add(Me.Row3Col5Text)
        Me.Controls.Add(Me.Row2Col1Text)
        Me.Controls.Add(Me.Row3Col4Text)
        Me.Controls.Add(Me.TopRow2Text)
        Me.Controls.Add(Me.Row3Col3Text)
        Me.Controls.Add(Me.Row1Col1Text)
        Me.Controls.Add(Me.Row3Col2Text)
        Me.Controls.Add(Me.TopRow1Text)
        Me.Controls.Add(Me.Row3Col1Text)
        Me.Controls.Add(Me.LeftHeadLabel)
        Me.Controls.Add(Me.Row4Label)
        Me.Controls.Add(Me.TopRowLabel)
        Me.Controls.Add(Me.Row3Label)
        Me.Controls.Add(Me.RightButton)
        Me.Controls.Add(Me.LeftButton)
        Me.Controls.Add(Me.RightHeadLabel)
        Me.Controls.Add(Me.Row1Col8Text)
        Me.Controls.Add(Me.Row2Col2Text)
        Me.Controls.Add(Me.Row2Col8Text)
        Me.Controls.Add(Me.Row1Col2Text)
        Me.Controls.Add(Me.Row2Col3Text)
        Me.Controls.Add(Me.Row1Col3Text)
        Me.Controls.Add(Me.Row2Col4Text)
        Me.Controls.Add(Me.Row1Col4Text)
        Me.Controls.Add(Me.Row2Col5Text)
        Me.Controls.Add(Me.Row1Col5Text)
        Me.Controls.Add(Me.Row2Col6Text)
        Me.Controls.Add(Me.Row1Col6Text)
        Me.Controls.Add(Me.Row2Col7Text)
        Me.Controls.Add(Me.Row1Col7Text)
        ' A fixed single border stops the user resizing the window. The absolute pixel positions
        ' above rely on that, since no control here is anchored.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' With KeyPreview on, the form's KeyDown, KeyPress and KeyUp events fire before those of
        ' the focused box. A form-level handler can therefore act on a key, or mark it handled,
        ' before any box sees it.
        Me.KeyPreview = True
        ' The form's Name is read from StringTable in the same way as the controls' names.
        Me.Name = StringTable.FormName()
        ' No taskbar button is created, so the user cannot switch back to this window from the
        ' taskbar.
        Me.ShowInTaskbar = False
        ' TopMost keeps the window above every window that is not topmost. Because it has no
        ' taskbar button, this is what stops it being lost behind other windows.
        Me.TopMost = True
        ' ResumeLayout(False) ends the suspension without running the layout that piled up while
        ' it was in force. The PerformLayout call that follows then runs that layout once, with
        ' all 65 controls already added.
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
