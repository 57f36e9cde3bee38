Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.TxtGdetailT.TabIndex = 27
        Me.TxtGdetailT.TableName = ""
        Me.TxtGTYPET.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTYPET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTYPET.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTYPET.AllowHelp = False
        Me.TxtGTYPET.AllowsNegative = False
        Me.TxtGTYPET.AllowsSpaces = True
        Me.TxtGTYPET.AllowType = False
        Me.TxtGTYPET.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGTYPET.BackColor = System.Drawing.Color.White
        Me.TxtGTYPET.CharCase = True
        Me.TxtGTYPET.conStr = Nothing
        Me.TxtGTYPET.DecimalsPlaces = CType(0, Short)
        Me.TxtGTYPET.EnableHelpButton = False
        Me.TxtGTYPET.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTYPET.ForeColor = System.Drawing.Color.Black
        Me.TxtGTYPET.HasParentCntrl = True
        Me.TxtGTYPET.HelpFieldName = ""
        Me.TxtGTYPET.HelpImage = Nothing
        Me.TxtGTYPET.HelpKeyField = ""
        Me.TxtGTYPET.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTYPET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTYPET.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTYPET.Location = New System.Drawing.Point(165, 158)
        Me.TxtGTYPET.MaxLength = 30
        Me.TxtGTYPET.MaxValue = 999999999999999.0R
        Me.TxtGTYPET.MinValue = 0R
        Me.TxtGTYPET.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtGTYPET.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGTYPET.Name = "TxtGTYPET"
        Me.TxtGTYPET.OpenHelpUp = True
        Me.TxtGTYPET.PinCode = False
        Me.TxtGTYPET.Size = New System.Drawing.Size(126, 21)
        Me.TxtGTYPET.TabIndex = 23
        Me.TxtGTYPET.TableName = ""
        Me.TxtGcessrtT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGcessrtT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGcessrtT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGcessrtT.AllowHelp = False
        Me.TxtGcessrtT.AllowsNegative = False
        Me.TxtGcessrtT.AllowsSpaces = True
        Me.TxtGcessrtT.AllowType = False
        Me.TxtGcessrtT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGcessrtT.BackColor = System.Drawing.Color.White
        Me.TxtGcessrtT.CharCase = True
        Me.TxtGcessrtT.conStr = Nothing
        Me.TxtGcessrtT.DecimalsPlaces = CType(0, Short)
        Me.TxtGcessrtT.EnableHelpButton = False
        Me.TxtGcessrtT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGcessrtT.ForeColor = System.Drawing.Color.Black
        Me.TxtGcessrtT.HasParentCntrl = True
        Me.TxtGcessrtT.HelpFieldName = ""
        Me.TxtGcessrtT.HelpImage = Nothing
        Me.TxtGcessrtT.HelpKeyField = ""
        Me.TxtGcessrtT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGcessrtT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGcessrtT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGcessrtT.Location = New System.Drawing.Point(165, 133)
        Me.TxtGcessrtT.MaxLength = 30
        Me.TxtGcessrtT.MaxValue = 999999999999999.0R
        Me.TxtGcessrtT.MinValue = 0R
        Me.TxtGcessrtT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtGcessrtT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGcessrtT.Name = "TxtGcessrtT"
        Me.TxtGcessrtT.OpenHelpUp = True
        Me.TxtGcessrtT.PinCode = False
        Me.TxtGcessrtT.Size = New System.Drawing.Size(126, 21)
        Me.TxtGcessrtT.TabIndex = 19
        Me.TxtGcessrtT.TableName = ""
        Me.TxtGgstrtT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGgstrtT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGgstrtT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGgstrtT.AllowHelp = False
        Me.TxtGgstrtT.AllowsNegative = False
        Me.TxtGgstrtT.AllowsSpaces = True
        Me.TxtGgstrtT.AllowType = False
        Me.TxtGgstrtT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGgstrtT.BackColor = System.Drawing.Color.White
        Me.TxtGgstrtT.CharCase = True
        Me.TxtGgstrtT.conStr = Nothing
        Me.TxtGgstrtT.DecimalsPlaces = CType(0, Short)
        Me.TxtGgstrtT.EnableHelpButton = False
        Me.TxtGgstrtT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGgstrtT.ForeColor = System.Drawing.Color.Black
        Me.TxtGgstrtT.HasParentCntrl = True
        Me.TxtGgstrtT.HelpFieldName = ""
        Me.TxtGgstrtT.HelpImage = Nothing
        Me.TxtGgstrtT.HelpKeyField = ""
        Me.TxtGgstrtT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGgstrtT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGgstrtT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGgstrtT.Location = New System.Drawing.Point(165, 108)
        Me.TxtGgstrtT.MaxLength = 30
        Me.TxtGgstrtT.MaxValue = 999999999999999.0R
        Me.TxtGgstrtT.MinValue = 0R
        Me.TxtGgstrtT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtGgstrtT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGgstrtT.Name = "TxtGgstrtT"
        Me.TxtGgstrtT.OpenHelpUp = True
        Me.TxtGgstrtT.PinCode = False
        Me.TxtGgstrtT.Size = New System.Drawing.Size(126, 21)
        Me.TxtGgstrtT.TabIndex = 15
        Me.TxtGgstrtT.TableName = ""
        Me.TxtGhsnT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGhsnT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsnT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsnT.AllowHelp = False
        Me.TxtGhsnT.AllowsNegative = False
        Me.TxtGhsnT.AllowsSpaces = True
        Me.TxtGhsnT.AllowType = False
        Me.TxtGhsnT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGhsnT.BackColor = System.Drawing.Color.White
        Me.TxtGhsnT.CharCase = True
        Me.TxtGhsnT.conStr = Nothing
        Me.TxtGhsnT.DecimalsPlaces = CType(0, Short)
        Me.TxtGhsnT.EnableHelpButton = False
        Me.TxtGhsnT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGhsnT.ForeColor = System.Drawing.Color.Black
        Me.TxtGhsnT.HasParentCntrl = True
        Me.TxtGhsnT.HelpFieldName = ""
        Me.TxtGhsnT.HelpImage = Nothing
        Me.TxtGhsnT.HelpKeyField = ""
        Me.TxtGhsnT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGhsnT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsnT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsnT.Location = New System.Drawing.Point(165, 83)
        Me.TxtGhsnT.MaxLength = 30
        Me.TxtGhsnT.MaxValue = 999999999999999.0R
        Me.TxtGhsnT.MinValue = 0R
        Me.TxtGhsnT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtGhsnT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGhsnT.Name = "TxtGhsnT"
        Me.TxtGhsnT.OpenHelpUp = True
        Me.TxtGhsnT.PinCode = False
        Me.TxtGhsnT.Size = New System.Drawing.Size(126, 21)
        Me.TxtGhsnT.TabIndex = 11
        Me.TxtGhsnT.TableName = ""
        Me.TxtGIcodeT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGIcodeT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGIcodeT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGIcodeT.AllowHelp = False
        Me.TxtGIcodeT.AllowsNegative = False
        Me.TxtGIcodeT.AllowsSpaces = True
        Me.TxtGIcodeT.AllowType = False
        Me.TxtGIcodeT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGIcodeT.BackColor = System.Drawing.Color.White
        Me.TxtGIcodeT.CharCase = True
        Me.TxtGIcodeT.conStr = Nothing
        Me.TxtGIcodeT.DecimalsPlaces = CType(0, Short)
        Me.TxtGIcodeT.EnableHelpButton = False
        Me.TxtGIcodeT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGIcodeT.ForeColor = System.Drawing.Color.Black
        Me.TxtGIcodeT.HasParentCntrl = True
        Me.TxtGIcodeT.HelpFieldName = ""
        Me.TxtGIcodeT.HelpImage = Nothing
        Me.TxtGIcodeT.HelpKeyField = ""
        Me.TxtGIcodeT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGIcodeT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGIcodeT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGIcodeT.Location = New System.Drawing.Point(165, 58)
        Me.TxtGIcodeT.MaxLength = 30
        Me.TxtGIcodeT.MaxValue = 999999999999999.0R
        Me.TxtGIcodeT.MinValue = 0R
        Me.TxtGIcodeT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtGIcodeT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGIcodeT.Name = "TxtGIcodeT"
        Me.TxtGIcodeT.OpenHelpUp = True
        Me.TxtGIcodeT.PinCode = False
        Me.TxtGIcodeT.Size = New System.Drawing.Size(126, 21)
        Me.TxtGIcodeT.TabIndex = 7
        Me.TxtGIcodeT.TableName = ""
        Me.TxtGNameT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNameT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNameT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNameT.AllowHelp = False
        Me.TxtGNameT.AllowsNegative = False
        Me.TxtGNameT.AllowsSpaces = True
        Me.TxtGNameT.AllowType = False
        Me.TxtGNameT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGNameT.BackColor = System.Drawing.Color.White
        Me.TxtGNameT.CharCase = True
        Me.TxtGNameT.conStr = Nothing
        Me.TxtGNameT.DecimalsPlaces = CType(0, Short)
        Me.TxtGNameT.EnableHelpButton = False
        Me.TxtGNameT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNameT.ForeColor = System.Drawing.Color.Black
        Me.TxtGNameT.HasParentCntrl = True
        Me.TxtGNameT.HelpFieldName = ""
        Me.TxtGNameT.HelpImage = Nothing
        Me.TxtGNameT.HelpKeyField = ""
        Me.TxtGNameT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNameT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNameT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNameT.Location = New System.Drawing.Point(165, 33)
        Me.TxtGNameT.MaxLength = 30
        Me.TxtGNameT.MaxValue = 999999999999999.0R
        Me.TxtGNameT.MinValue = 0R
        Me.TxtGNameT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtGNameT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGNameT.Name = "TxtGNameT"
        Me.TxtGNameT.OpenHelpUp = True
        Me.TxtGNameT.PinCode = False
        Me.TxtGNameT.Size = New System.Drawing.Size(126, 21)
        Me.TxtGNameT.TabIndex = 3
        Me.TxtGNameT.TableName = ""
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(11, 12)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(88, 15)
        Me.Label74.TabIndex = 452
        Me.Label74.Text = "Column Name"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(120, 12)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 15)
        Me.Label75.TabIndex = 450
        Me.Label75.Text = "Sr.No."
        '
        'TxtGTYPE
        '
        Me.TxtGTYPE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTYPE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTYPE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTYPE.AllowHelp = False
        Me.TxtGTYPE.AllowsNegative = False
        Me.TxtGTYPE.AllowsSpaces = True
        Me.TxtGTYPE.AllowType = False
        Me.TxtGTYPE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGTYPE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTYPE.CharCase = False
        Me.TxtGTYPE.conStr = Nothing
        Me.TxtGTYPE.DecimalsPlaces = CType(0, Short)
        Me.TxtGTYPE.EnableHelpButton = False
        Me.TxtGTYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTYPE.ForeColor = System.Drawing.Color.Black
        Me.TxtGTYPE.HasParentCntrl = True
        Me.TxtGTYPE.HelpFieldName = ""
        Me.TxtGTYPE.HelpImage = Nothing
        Me.TxtGTYPE.HelpKeyField = ""
        Me.TxtGTYPE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTYPE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTYPE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTYPE.Location = New System.Drawing.Point(132, 158)
        Me.TxtGTYPE.MaxLength = 2
        Me.TxtGTYPE.MaxValue = 999999999999999.0R
        Me.TxtGTYPE.MinValue = 0R
        Me.TxtGTYPE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGTYPE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGTYPE.Name = "TxtGTYPE"
        Me.TxtGTYPE.OpenHelpUp = False
        Me.TxtGTYPE.PinCode = False
        Me.TxtGTYPE.Size = New System.Drawing.Size(17, 21)
        Me.TxtGTYPE.TabIndex = 22
        Me.TxtGTYPE.TableName = ""
        Me.TxtGTYPE.Text = "6"
        Me.TxtGTYPE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkGTYPE
        '
        Me.ChkGTYPE.AutoSize = True
        Me.ChkGTYPE.Checked = True
        Me.ChkGTYPE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGTYPE.ForeColor = System.Drawing.Color.Black
        Me.ChkGTYPE.Location = New System.Drawing.Point(11, 159)
        Me.ChkGTYPE.Name = "ChkGTYPE"
        Me.ChkGTYPE.Size = New System.Drawing.Size(56, 19)
        Me.ChkGTYPE.TabIndex = 21
        Me.ChkGTYPE.Text = "TYPE"
        Me.ChkGTYPE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGTYPE.UseVisualStyleBackColor = True
        '
        'TxtGdetail
        '
        Me.TxtGdetail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdetail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdetail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdetail.AllowHelp = False
        Me.TxtGdetail.AllowsNegative = False
        Me.TxtGdetail.AllowsSpaces = True
        Me.TxtGdetail.AllowType = False
        Me.TxtGdetail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGdetail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGdetail.CharCase = False
        Me.TxtGdetail.conStr = Nothing
        Me.TxtGdetail.DecimalsPlaces = CType(0, Short)
        Me.TxtGdetail.EnableHelpButton = False
        Me.TxtGdetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdetail.ForeColor = System.Drawing.Color.Black
        Me.TxtGdetail.HasParentCntrl = True
        Me.TxtGdetail.HelpFieldName = ""
        Me.TxtGdetail.HelpImage = Nothing
        Me.TxtGdetail.HelpKeyField = ""
        Me.TxtGdetail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdetail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdetail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdetail.Location = New System.Drawing.Point(132, 183)
        Me.TxtGdetail.MaxLength = 2
        Me.TxtGdetail.MaxValue = 999999999999999.0R
        Me.TxtGdetail.MinValue = 0R
        Me.TxtGdetail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGdetail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGdetail.Name = "TxtGdetail"
        Me.TxtGdetail.OpenHelpUp = False
        Me.TxtGdetail.PinCode = False
        Me.TxtGdetail.Size = New System.Drawing.Size(17, 21)
        Me.TxtGdetail.TabIndex = 26
        Me.TxtGdetail.TableName = ""
        Me.TxtGdetail.Text = "7"
        Me.TxtGdetail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtGcessrt
        '
        Me.TxtGcessrt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGcessrt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGcessrt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGcessrt.AllowHelp = False
        Me.TxtGcessrt.AllowsNegative = False
        Me.TxtGcessrt.AllowsSpaces = True
        Me.TxtGcessrt.AllowType = False
        Me.TxtGcessrt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGcessrt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGcessrt.CharCase = False
        Me.TxtGcessrt.conStr = Nothing
        Me.TxtGcessrt.DecimalsPlaces = CType(0, Short)
        Me.TxtGcessrt.EnableHelpButton = False
        Me.TxtGcessrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGcessrt.ForeColor = System.Drawing.Color.Black
        Me.TxtGcessrt.HasParentCntrl = True
        Me.TxtGcessrt.HelpFieldName = ""
        Me.TxtGcessrt.HelpImage = Nothing
        Me.TxtGcessrt.HelpKeyField = ""
        Me.TxtGcessrt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGcessrt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGcessrt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGcessrt.Location = New System.Drawing.Point(132, 133)
        Me.TxtGcessrt.MaxLength = 2
        Me.TxtGcessrt.MaxValue = 999999999999999.0R
        Me.TxtGcessrt.MinValue = 0R
        Me.TxtGcessrt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGcessrt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGcessrt.Name = "TxtGcessrt"
        Me.TxtGcessrt.OpenHelpUp = False
        Me.TxtGcessrt.PinCode = False
        Me.TxtGcessrt.Size = New System.Drawing.Size(17, 21)
        Me.TxtGcessrt.TabIndex = 18
        Me.TxtGcessrt.TableName = ""
        Me.TxtGcessrt.Text = "5"
        Me.TxtGcessrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtGgstrt
        '
        Me.TxtGgstrt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGgstrt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGgstrt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGgstrt.AllowHelp = False
        Me.TxtGgstrt.AllowsNegative = False
        Me.TxtGgstrt.AllowsSpaces = True
        Me.TxtGgstrt.AllowType = False
        Me.TxtGgstrt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGgstrt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGgstrt.CharCase = False
        Me.TxtGgstrt.conStr = Nothing
        Me.TxtGgstrt.DecimalsPlaces = CType(0, Short)
        Me.TxtGgstrt.EnableHelpButton = False
        Me.TxtGgstrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGgstrt.ForeColor = System.Drawing.Color.Black
        Me.TxtGgstrt.HasParentCntrl = True
        Me.TxtGgstrt.HelpFieldName = ""
        Me.TxtGgstrt.HelpImage = Nothing
        Me.TxtGgstrt.HelpKeyField = ""
        Me.TxtGgstrt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGgstrt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGgstrt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGgstrt.Location = New System.Drawing.Point(132, 108)
        Me.TxtGgstrt.MaxLength = 2
        Me.TxtGgstrt.MaxValue = 999999999999999.0R
        Me.TxtGgstrt.MinValue = 0R
        Me.TxtGgstrt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGgstrt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGgstrt.Name = "TxtGgstrt"
        Me.TxtGgstrt.OpenHelpUp = False
        Me.TxtGgstrt.PinCode = False
        Me.TxtGgstrt.Size = New System.Drawing.Size(17, 21)
        Me.TxtGgstrt.TabIndex = 14
        Me.TxtGgstrt.TableName = ""
        Me.TxtGgstrt.Text = "4"
        Me.TxtGgstrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtGhsn
        '
        Me.TxtGhsn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGhsn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.AllowHelp = False
        Me.TxtGhsn.AllowsNegative = False
        Me.TxtGhsn.AllowsSpaces = True
        Me.TxtGhsn.AllowType = False
        Me.TxtGhsn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGhsn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGhsn.CharCase = False
        Me.TxtGhsn.conStr = Nothing
        Me.TxtGhsn.DecimalsPlaces = CType(0, Short)
        Me.TxtGhsn.EnableHelpButton = False
        Me.TxtGhsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGhsn.ForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.HasParentCntrl = True
        Me.TxtGhsn.HelpFieldName = ""
        Me.TxtGhsn.HelpImage = Nothing
        Me.TxtGhsn.HelpKeyField = ""
        Me.TxtGhsn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGhsn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.Location = New System.Drawing.Point(132, 83)
        Me.TxtGhsn.MaxLength = 2
        Me.TxtGhsn.MaxValue = 999999999999999.0R
        Me.TxtGhsn.MinValue = 0R
        Me.TxtGhsn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGhsn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGhsn.Name = "TxtGhsn"
        Me.TxtGhsn.OpenHelpUp = False
        Me.TxtGhsn.PinCode = False
        Me.TxtGhsn.Size = New System.Drawing.Size(17, 21)
        Me.TxtGhsn.TabIndex = 10
        Me.TxtGhsn.TableName = ""
        Me.TxtGhsn.Text = "3"
        Me.TxtGhsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtGIcode
        '
        Me.TxtGIcode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGIcode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGIcode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGIcode.AllowHelp = False
        Me.TxtGIcode.AllowsNegative = False
        Me.TxtGIcode.AllowsSpaces = True
        Me.TxtGIcode.AllowType = False
        Me.TxtGIcode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGIcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGIcode.CharCase = False
        Me.TxtGIcode.conStr = Nothing
        Me.TxtGIcode.DecimalsPlaces = CType(0, Short)
        Me.TxtGIcode.EnableHelpButton = False
        Me.TxtGIcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGIcode.ForeColor = System.Drawing.Color.Black
        Me.TxtGIcode.HasParentCntrl = True
        Me.TxtGIcode.HelpFieldName = ""
        Me.TxtGIcode.HelpImage = Nothing
        Me.TxtGIcode.HelpKeyField = ""
        Me.TxtGIcode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGIcode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGIcode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGIcode.Location = New System.Drawing.Point(132, 58)
        Me.TxtGIcode.MaxLength = 2
        Me.TxtGIcode.MaxValue = 999999999999999.0R
        Me.TxtGIcode.MinValue = 0R
        Me.TxtGIcode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGIcode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGIcode.Name = "TxtGIcode"
        Me.TxtGIcode.OpenHelpUp = False
        Me.TxtGIcode.PinCode = False
        Me.TxtGIcode.Size = New System.Drawing.Size(17, 21)
        Me.TxtGIcode.TabIndex = 6
        Me.TxtGIcode.TableName = ""
        Me.TxtGIcode.Text = "2"
        Me.TxtGIcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtGName
        '
        Me.TxtGName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.AllowHelp = False
        Me.TxtGName.AllowsNegative = False
        Me.TxtGName.AllowsSpaces = True
        Me.TxtGName.AllowType = False
        Me.TxtGName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtGName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGName.CharCase = False
        Me.TxtGName.conStr = Nothing
        Me.TxtGName.DecimalsPlaces = CType(0, Short)
        Me.TxtGName.EnableHelpButton = False
        Me.TxtGName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGName.ForeColor = System.Drawing.Color.Black
        Me.TxtGName.HasParentCntrl = True
        Me.TxtGName.HelpFieldName = ""
        Me.TxtGName.HelpImage = Nothing
        Me.TxtGName.HelpKeyField = ""
        Me.TxtGName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.Location = New System.Drawing.Point(132, 33)
        Me.TxtGName.MaxLength = 2
        Me.TxtGName.MaxValue = 999999999999999.0R
        Me.TxtGName.MinValue = 0R
        Me.TxtGName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onRight
        Me.TxtGName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtGName.Name = "TxtGName"
        Me.TxtGName.OpenHelpUp = False
        Me.TxtGName.PinCode = False
        Me.TxtGName.Size = New System.Drawing.Size(17, 21)
        Me.TxtGName.TabIndex = 2
        Me.TxtGName.TableName = ""
        Me.TxtGName.Text = "1"
        Me.TxtGName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkGGSTRT
        '
        Me.ChkGGSTRT.AutoSize = True
        Me.ChkGGSTRT.Checked = True
        Me.ChkGGSTRT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGGSTRT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGGSTRT.ForeColor = System.Drawing.Color.Black
        Me.ChkGGSTRT.Location = New System.Drawing.Point(11, 109)
        Me.ChkGGSTRT.Name = "ChkGGSTRT"
        Me.ChkGGSTRT.Size = New System.Drawing.Size(83, 19)
        Me.ChkGGSTRT.TabIndex = 13
        Me.ChkGGSTRT.Text = "GST RATE"
        Me.ChkGGSTRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGGSTRT.UseVisualStyleBackColor = True
        '
        'ChkGDETAIL
        '
        Me.ChkGDETAIL.AutoSize = True
        Me.ChkGDETAIL.Checked = True
        Me.ChkGDETAIL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGDETAIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGDETAIL.ForeColor = System.Drawing.Color.Black
        Me.ChkGDETAIL.Location = New System.Drawing.Point(11, 184)
        Me.ChkGDETAIL.Name = "ChkGDETAIL"
        Me.ChkGDETAIL.Size = New System.Drawing.Size(66, 19)
        Me.ChkGDETAIL.TabIndex = 25
        Me.ChkGDETAIL.Text = "DETAIL"
        Me.ChkGDETAIL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGDETAIL.UseVisualStyleBackColor = True
        '
        'ChkGCESSRT
        '
        Me.ChkGCESSRT.AutoSize = True
        Me.ChkGCESSRT.Checked = True
        Me.ChkGCESSRT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGCESSRT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGCESSRT.ForeColor = System.Drawing.Color.Black
        Me.ChkGCESSRT.Location = New System.Drawing.Point(11, 134)
        Me.ChkGCESSRT.Name = "ChkGCESSRT"
        Me.ChkGCESSRT.Size = New System.Drawing.Size(92, 19)
        Me.ChkGCESSRT.TabIndex = 17
        Me.ChkGCESSRT.Text = "CESS RATE"
        Me.ChkGCESSRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGCESSRT.UseVisualStyleBackColor = True
        '
        'chkGName
        '
        Me.chkGName.AutoSize = True
        Me.chkGName.Checked = True
        Me.chkGName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGName.Enabled = False
        Me.chkGName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGName.ForeColor = System.Drawing.Color.Black
        Me.chkGName.Location = New System.Drawing.Point(11, 34)
        Me.chkGName.Name = "chkGName"
        Me.chkGName.Size = New System.Drawing.Size(106, 19)
        Me.chkGName.TabIndex = 1
        Me.chkGName.Text = "GOODS NAME"
        Me.chkGName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGName.UseVisualStyleBackColor = True
        '
        'ChkGHSN
        '
        Me.ChkGHSN.AutoSize = True
        Me.ChkGHSN.Checked = True
        Me.ChkGHSN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGHSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGHSN.ForeColor = System.Drawing.Color.Black
        Me.ChkGHSN.Location = New System.Drawing.Point(11, 84)
        Me.ChkGHSN.Name = "ChkGHSN"
        Me.ChkGHSN.Size = New System.Drawing.Size(52, 19)
        Me.ChkGHSN.TabIndex = 9
        Me.ChkGHSN.Text = "HSN"
        Me.ChkGHSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGHSN.UseVisualStyleBackColor = True
        '
        'ChkGICODE
        '
        Me.ChkGICODE.AutoSize = True
        Me.ChkGICODE.Checked = True
        Me.ChkGICODE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGICODE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGICODE.ForeColor = System.Drawing.Color.Black
        Me.ChkGICODE.Location = New System.Drawing.Point(11, 59)
        Me.ChkGICODE.Name = "ChkGICODE"
        Me.ChkGICODE.Size = New System.Drawing.Size(91, 19)
        Me.ChkGICODE.TabIndex = 5
        Me.ChkGICODE.Text = "ITEM CODE"
        Me.ChkGICODE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGICODE.UseVisualStyleBackColor = True
        '
        'ChkGdHelpCol
        '
        Me.ChkGdHelpCol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkGdHelpCol.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkGdHelpCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGdHelpCol.ForeColor = System.Drawing.Color.Black
        Me.ChkGdHelpCol.Location = New System.Drawing.Point(15, 16)
        Me.ChkGdHelpCol.Name = "ChkGdHelpCol"
        Me.ChkGdHelpCol.Padding = New System.Windows.Forms.Padding(25, 5, 0, 0)
        Me.ChkGdHelpCol.Size = New System.Drawing.Size(377, 288)
        Me.ChkGdHelpCol.TabIndex = 1
        Me.ChkGdHelpCol.Text = "Goods Help Column"
        Me.ChkGdHelpCol.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkGdHelpCol.UseVisualStyleBackColor = False
        '
        'PnlGarm
        '
        Me.PnlGarm.BackColor = System.Drawing.Color.White
        Me.PnlGarm.Controls.Add(Me.ChkProdMargin)
        Me.PnlGarm.Controls.Add(Me.ChkJWWorkDet)
        Me.PnlGarm.Controls.Add(Me.Label134)
        Me.PnlGarm.Controls.Add(Me.TxtLDate)
        Me.PnlGarm.Controls.Add(Me.txtJOthChrg)
        Me.PnlGarm.Controls.Add(Me.Label133)
        Me.PnlGarm.Controls.Add(Me.chkJwellary)
        Me.PnlGarm.Controls.Add(Me.Label131)
        Me.PnlGarm.Controls.Add(Me.Label132)
        Me.PnlGarm.Controls.Add(Me.ChkLPrnQtyCol)
        Me.PnlGarm.Controls.Add(Me.ChkLPrnQty)
        Me.PnlGarm.Controls.Add(Me.Label130)
        Me.PnlGarm.Controls.Add(Me.TxtLDesc1)
        Me.PnlGarm.Controls.Add(Me.TxtLNumber1)
        Me.PnlGarm.Controls.Add(Me.txtLText3)
        Me.PnlGarm.Controls.Add(Me.txtLText2)
        Me.PnlGarm.Controls.Add(Me.txtLText1)
        Me.PnlGarm.Controls.Add(Me.Label127)
        Me.PnlGarm.Controls.Add(Me.Label35)
        Me.PnlGarm.Controls.Add(Me.Label124)
        Me.PnlGarm.Controls.Add(Me.Label125)
        Me.PnlGarm.Controls.Add(Me.Label126)
        Me.PnlGarm.Controls.Add(Me.ChkQtyDet)
        Me.PnlGarm.Controls.Add(Me.ChkGFirstCol)
        Me.PnlGarm.Controls.Add(Me.CboGFirstsCol)
        Me.PnlGarm.Controls.Add(Me.Label118)
        Me.PnlGarm.Controls.Add(Me.CboTourAc)
        Me.PnlGarm.Controls.Add(Me.Label117)
        Me.PnlGarm.Controls.Add(Me.Panel2)
        Me.PnlGarm.Controls.Add(Me.Label93)
        Me.PnlGarm.Controls.Add(Me.Label77)
        Me.PnlGarm.Controls.Add(Me.TxtQ10)
        Me.PnlGarm.Controls.Add(Me.Label78)
        Me.PnlGarm.Controls.Add(Me.TxtQ9)
        Me.PnlGarm.Controls.Add(Me.Label79)
        Me.PnlGarm.Controls.Add(Me.TxtQ8)
        Me.PnlGarm.Controls.Add(Me.Label86)
        Me.PnlGarm.Controls.Add(Me.TxtQ7)
        Me.PnlGarm.Controls.Add(Me.Label87)
        Me.PnlGarm.Controls.Add(Me.TxtQ6)
        Me.PnlGarm.Controls.Add(Me.Label88)
        Me.PnlGarm.Controls.Add(Me.TxtQ5)
        Me.PnlGarm.Controls.Add(Me.Label89)
        Me.PnlGarm.Controls.Add(Me.TxtQ4)
        Me.PnlGarm.Controls.Add(Me.Label90)
        Me.PnlGarm.Controls.Add(Me.TxtQ3)
        Me.PnlGarm.Controls.Add(Me.Label91)
        Me.PnlGarm.Controls.Add(Me.TxtQ2)
        Me.PnlGarm.Controls.Add(Me.Label92)
        Me.PnlGarm.Controls.Add(Me.TxtQ1)
        Me.PnlGarm.Location = New System.Drawing.Point(0, 32)
        Me.PnlGarm.Name = "PnlGarm"
        Me.PnlGarm.Size = New System.Drawing.Size(800, 485)
        Me.PnlGarm.TabIndex = 539
        Me.PnlGarm.Visible = False
        '
        'ChkProdMargin
        '
        Me.ChkProdMargin.AutoSize = True
        Me.ChkProdMargin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProdMargin.ForeColor = System.Drawing.Color.Black
        Me.ChkProdMargin.Location = New System.Drawing.Point(17, 428)
        Me.ChkProdMargin.Name = "ChkProdMargin"
        Me.ChkProdMargin.Size = New System.Drawing.Size(281, 19)
        Me.ChkProdMargin.TabIndex = 630
        Me.ChkProdMargin.Text = "One Goods Production with Margin Calculation"
        Me.ChkProdMargin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkProdMargin.UseVisualStyleBackColor = True
        '
        'ChkJWWorkDet
        '
        Me.ChkJWWorkDet.AutoSize = True
        Me.ChkJWWorkDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJWWorkDet.ForeColor = System.Drawing.Color.Black
        Me.ChkJWWorkDet.Location = New System.Drawing.Point(17, 452)
        Me.ChkJWWorkDet.Name = "ChkJWWorkDet"
        Me.ChkJWWorkDet.Size = New System.Drawing.Size(286, 19)
        Me.ChkJWWorkDet.TabIndex = 629
        Me.ChkJWWorkDet.Text = "Require Mutli-Jobwork Outward in single entry ?"
        Me.ChkJWWorkDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkJWWorkDet.UseVisualStyleBackColor = True
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(406, 321)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(37, 15)
        Me.Label134.TabIndex = 628
        Me.Label134.Text = "DATE"
        '
        'TxtLDate
        '
        Me.TxtLDate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLDate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLDate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDate.AllowHelp = False
        Me.TxtLDate.AllowsNegative = False
        Me.TxtLDate.AllowsSpaces = True
        Me.TxtLDate.AllowType = False
        Me.TxtLDate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtLDate.CharCase = True
        Me.TxtLDate.conStr = Nothing
        Me.TxtLDate.DecimalsPlaces = CType(0, Short)
        Me.TxtLDate.Enabled = False
        Me.TxtLDate.EnableHelpButton = False
        Me.TxtLDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLDate.ForeColor = System.Drawing.Color.Black
        Me.TxtLDate.HasParentCntrl = True
        Me.TxtLDate.HelpFieldName = ""
        Me.TxtLDate.HelpImage = Nothing
        Me.TxtLDate.HelpKeyField = ""
        Me.TxtLDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLDate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDate.Location = New System.Drawing.Point(405, 339)
        Me.TxtLDate.MaxValue = 999999999999999.0R
        Me.TxtLDate.MinValue = 0R
        Me.TxtLDate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtLDate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtLDate.Name = "TxtLDate"
        Me.TxtLDate.OpenHelpUp = False
        Me.TxtLDate.PinCode = False
        Me.TxtLDate.Size = New System.Drawing.Size(98, 21)
        Me.TxtLDate.TabIndex = 627
        Me.TxtLDate.TableName = ""
        '
        'txtJOthChrg
        '
        Me.txtJOthChrg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtJOthChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJOthChrg.ActiveForeColor = System.Drawing.Color.Black
        Me.txtJOthChrg.AllowHelp = False
        Me.txtJOthChrg.AllowsNegative = False
        Me.txtJOthChrg.AllowsSpaces = True
        Me.txtJOthChrg.AllowType = False
        Me.txtJOthChrg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.txtJOthChrg.CharCase = True
        Me.txtJOthChrg.conStr = Nothing
        Me.txtJOthChrg.DecimalsPlaces = CType(0, Short)
        Me.txtJOthChrg.Enabled = False
        Me.txtJOthChrg.EnableHelpButton = False
        Me.txtJOthChrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJOthChrg.ForeColor = System.Drawing.Color.Black
        Me.txtJOthChrg.HasParentCntrl = True
        Me.txtJOthChrg.HelpFieldName = ""
        Me.txtJOthChrg.HelpImage = Nothing
        Me.txtJOthChrg.HelpKeyField = ""
        Me.txtJOthChrg.InActiveBackColor = System.Drawing.Color.White
        Me.txtJOthChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJOthChrg.InActiveForeColor = System.Drawing.Color.Black
        Me.txtJOthChrg.Location = New System.Drawing.Point(345, 393)
        Me.txtJOthChrg.MaxValue = 999999999999999.0R
        Me.txtJOthChrg.MinValue = 0R
        Me.txtJOthChrg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.txtJOthChrg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.txtJOthChrg.Name = "txtJOthChrg"
        Me.txtJOthChrg.OpenHelpUp = False
        Me.txtJOthChrg.PinCode = False
        Me.txtJOthChrg.Size = New System.Drawing.Size(143, 21)
        Me.txtJOthChrg.TabIndex = 624
        Me.txtJOthChrg.TableName = ""
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(238, 396)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(100, 15)
        Me.Label133.TabIndex = 623
        Me.Label133.Text = "Other charge title"
        '
        'chkJwellary
        '
        Me.chkJwellary.AutoSize = True
        Me.chkJwellary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJwellary.Location = New System.Drawing.Point(17, 395)
        Me.chkJwellary.Name = "chkJwellary"
        Me.chkJwellary.Size = New System.Drawing.Size(107, 19)
        Me.chkJwellary.TabIndex = 523
        Me.chkJwellary.Text = "Jewellery Entry"
        Me.chkJwellary.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Gainsboro
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(9, 369)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(519, 18)
        Me.Label131.TabIndex = 622
        Me.Label131.Text = "JEWELLERY"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Gainsboro
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(9, 203)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(519, 18)
        Me.Label132.TabIndex = 621
        Me.Label132.Text = "LOT MANAGEMENT IN GOODS ENTRY"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkLPrnQtyCol
        '
        Me.ChkLPrnQtyCol.AutoSize = True
        Me.ChkLPrnQtyCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLPrnQtyCol.ForeColor = System.Drawing.Color.Black
        Me.ChkLPrnQtyCol.Location = New System.Drawing.Point(206, 262)
        Me.ChkLPrnQtyCol.Name = "ChkLPrnQtyCol"
        Me.ChkLPrnQtyCol.Size = New System.Drawing.Size(141, 19)
        Me.ChkLPrnQtyCol.TabIndex = 619
        Me.ChkLPrnQtyCol.Text = "Print in Qty Column ?"
        Me.ChkLPrnQtyCol.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLPrnQtyCol.UseVisualStyleBackColor = True
        '
        'ChkLPrnQty
        '
        Me.ChkLPrnQty.AutoSize = True
        Me.ChkLPrnQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLPrnQty.ForeColor = System.Drawing.Color.Black
        Me.ChkLPrnQty.Location = New System.Drawing.Point(15, 261)
        Me.ChkLPrnQty.Name = "ChkLPrnQty"
        Me.ChkLPrnQty.Size = New System.Drawing.Size(182, 19)
        Me.ChkLPrnQty.TabIndex = 618
        Me.ChkLPrnQty.Text = "Print Lot Quantity in invoice ?"
        Me.ChkLPrnQty.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLPrnQty.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(257, 239)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(83, 15)
        Me.Label130.TabIndex = 617
        Me.Label130.Text = "LOT PROMPT"
        '
        'TxtLDesc1
        '
        Me.TxtLDesc1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLDesc1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLDesc1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc1.AllowHelp = False
        Me.TxtLDesc1.AllowsNegative = False
        Me.TxtLDesc1.AllowsSpaces = True
        Me.TxtLDesc1.AllowType = False
        Me.TxtLDesc1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtLDesc1.CharCase = True
        Me.TxtLDesc1.conStr = Nothing
        Me.TxtLDesc1.DecimalsPlaces = CType(0, Short)
        Me.TxtLDesc1.Enabled = False
        Me.TxtLDesc1.EnableHelpButton = False
        Me.TxtLDesc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLDesc1.ForeColor = System.Drawing.Color.Black
        Me.TxtLDesc1.HasParentCntrl = True
        Me.TxtLDesc1.HelpFieldName = ""
        Me.TxtLDesc1.HelpImage = Nothing
        Me.TxtLDesc1.HelpKeyField = ""
        Me.TxtLDesc1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLDesc1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLDesc1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc1.Location = New System.Drawing.Point(346, 235)
        Me.TxtLDesc1.MaxValue = 999999999999999.0R
        Me.TxtLDesc1.MinValue = 0R
        Me.TxtLDesc1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtLDesc1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtLDesc1.Name = "TxtLDesc1"
        Me.TxtLDesc1.OpenHelpUp = False
        Me.TxtLDesc1.PinCode = False
        Me.TxtLDesc1.Size = New System.Drawing.Size(142, 21)
        Me.TxtLDesc1.TabIndex = 616
        Me.TxtLDesc1.TableName = ""
        '
        'TxtLNumber1
        '
        Me.TxtLNumber1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLNumber1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLNumber1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLNumber1.AllowHelp = False
        Me.TxtLNumber1.AllowsNegative = False
        Me.TxtLNumber1.AllowsSpaces = True
        Me.TxtLNumber1.AllowType = False
        Me.TxtLNumber1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.TxtLNumber1.CharCase = True
        Me.TxtLNumber1.conStr = Nothing
        Me.TxtLNumber1.DecimalsPlaces = CType(0, Short)
        Me.TxtLNumber1.Enabled = False
        Me.TxtLNumber1.EnableHelpButton = False
        Me.TxtLNumber1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLNumber1.ForeColor = System.Drawing.Color.Black
        Me.TxtLNumber1.HasParentCntrl = True
        Me.TxtLNumber1.HelpFieldName = ""
        Me.TxtLNumber1.HelpImage = Nothing
        Me.TxtLNumber1.HelpKeyField = ""
        Me.TxtLNumber1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLNumber1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLNumber1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLNumber1.Location = New System.Drawing.Point(271, 339)
        Me.TxtLNumber1.MaxValue = 999999999999999.0R
        Me.TxtLNumber1.MinValue = 0R
        Me.TxtLNumber1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.onUp
        Me.TxtLNumber1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.onRight
        Me.TxtLNumber1.Name = "TxtLNumber1"
        Me.TxtLNumber1.OpenHelpUp = False
        Me.TxtLNumber1.PinCode = False
        Me.TxtLNumber1.Size = New System.Drawing.Size(112, 21)
        Me.TxtLNumber1.TabIndex = 615
        Me.TxtLNumber1.TableName = ""
        '
        'txtLText3
        '
        Me.txtLText3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLText3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtLText3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLText3.AllowHelp = False
        Me.txtLText3.AllowsNegative = False
        Me.txtLText3.AllowsSpaces = True
        Me.txtLText3.AllowType = False
        Me.txtLText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Further
        Me.txtLText3.CharCase = True
        Me.txtLText3.conStr = Nothing
        Me.txtLText3.DecimalsPlaces = CType(0, Short)
        Me.txtLText3.Enabled = False
        Me.txtLText3.EnableHelpButton = False
        Me.txtLText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLText3.ForeColor = System.Drawing.Color.Black
        Me.txtLText3.HasParentCntrl = True
        Me.txtLText3.HelpFieldName = ""
        Me.txtLText3.HelpImage = Nothing
        Me.txtLText3.HelpKeyField = ""
        Me.txtLText3.InActiveBackColor = System.Drawing.Color.White
        Me.txtLText3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtLText3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLText3.Location = New System.Drawing.Point(271, 314)
    End Sub

End Class
End Namespace
