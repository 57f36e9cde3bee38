Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System
Imports System.Data.OleDb
Imports Word = Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports MessagingToolkit.QRCode.Codec

Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.txtLANCountVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLANCountVAT.ForeColor = System.Drawing.Color.Black
        Me.txtLANCountVAT.HasParentCntrl = True
        Me.txtLANCountVAT.HelpFieldName = ""
        Me.txtLANCountVAT.HelpImage = Nothing
        Me.txtLANCountVAT.HelpKeyField = ""
        Me.txtLANCountVAT.InActiveBackColor = System.Drawing.Color.White
        Me.txtLANCountVAT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtLANCountVAT.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLANCountVAT.Location = New System.Drawing.Point(392, 184)
        Me.txtLANCountVAT.MaxValue = 999999999999999.0R
        Me.txtLANCountVAT.MinValue = 0.0R
        Me.txtLANCountVAT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase_N
        Me.txtLANCountVAT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtLANCountVAT.Name = "txtLANCountVAT"
        Me.txtLANCountVAT.OpenHelpUp = False
        Me.txtLANCountVAT.PinCode = False
        Me.txtLANCountVAT.Size = New System.Drawing.Size(66, 21)
        Me.txtLANCountVAT.TabIndex = 221
        Me.txtLANCountVAT.TableName = ""
        Me.txtLANCountVAT.Text = "0"
        Me.txtLANCountVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkVCLR
        '
        Me.chkVCLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkVCLR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVCLR.Location = New System.Drawing.Point(479, 263)
        Me.chkVCLR.Name = "chkVCLR"
        Me.chkVCLR.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.chkVCLR.Size = New System.Drawing.Size(79, 15)
        Me.chkVCLR.TabIndex = 220
        Me.chkVCLR.Text = "ACC CLR"
        Me.chkVCLR.UseVisualStyleBackColor = False
        '
        'txtEVATSrno
        '
        Me.txtEVATSrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEVATSrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEVATSrno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEVATSrno.AllowHelp = False
        Me.txtEVATSrno.AllowsNegative = False
        Me.txtEVATSrno.AllowsSpaces = True
        Me.txtEVATSrno.AllowType = False
        Me.txtEVATSrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEVATSrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEVATSrno.CharCase = False
        Me.txtEVATSrno.conStr = Nothing
        Me.txtEVATSrno.DecimalsPlaces = CType(0, Short)
        Me.txtEVATSrno.EnableHelpButton = False
        Me.txtEVATSrno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEVATSrno.ForeColor = System.Drawing.Color.Black
        Me.txtEVATSrno.HasParentCntrl = True
        Me.txtEVATSrno.HelpFieldName = ""
        Me.txtEVATSrno.HelpImage = Nothing
        Me.txtEVATSrno.HelpKeyField = ""
        Me.txtEVATSrno.InActiveBackColor = System.Drawing.Color.White
        Me.txtEVATSrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEVATSrno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEVATSrno.Location = New System.Drawing.Point(703, 137)
        Me.txtEVATSrno.MaxLength = 5
        Me.txtEVATSrno.MaxValue = 999999999999999.0R
        Me.txtEVATSrno.MinValue = 0.0R
        Me.txtEVATSrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase_N
        Me.txtEVATSrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtEVATSrno.Name = "txtEVATSrno"
        Me.txtEVATSrno.OpenHelpUp = False
        Me.txtEVATSrno.PinCode = False
        Me.txtEVATSrno.Size = New System.Drawing.Size(59, 21)
        Me.txtEVATSrno.TabIndex = 220
        Me.txtEVATSrno.TableName = ""
        Me.txtEVATSrno.Text = "0"
        Me.txtEVATSrno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.rdEVatUlight)
        Me.Panel2.Controls.Add(Me.rdEVatFull)
        Me.Panel2.Controls.Add(Me.rdEVatPopular)
        Me.Panel2.Controls.Add(Me.rdEVatLight)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(697, 160)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(72, 92)
        Me.Panel2.TabIndex = 217
        '
        'rdEVatUlight
        '
        Me.rdEVatUlight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEVatUlight.Location = New System.Drawing.Point(5, 68)
        Me.rdEVatUlight.Name = "rdEVatUlight"
        Me.rdEVatUlight.Size = New System.Drawing.Size(66, 17)
        Me.rdEVatUlight.TabIndex = 4
        Me.rdEVatUlight.TabStop = True
        Me.rdEVatUlight.Text = "U-Light"
        Me.rdEVatUlight.UseVisualStyleBackColor = False
        '
        'rdEVatFull
        '
        Me.rdEVatFull.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEVatFull.Location = New System.Drawing.Point(5, 2)
        Me.rdEVatFull.Name = "rdEVatFull"
        Me.rdEVatFull.Size = New System.Drawing.Size(66, 17)
        Me.rdEVatFull.TabIndex = 1
        Me.rdEVatFull.TabStop = True
        Me.rdEVatFull.Text = "Full"
        Me.rdEVatFull.UseVisualStyleBackColor = False
        '
        'rdEVatPopular
        '
        Me.rdEVatPopular.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEVatPopular.Location = New System.Drawing.Point(5, 47)
        Me.rdEVatPopular.Name = "rdEVatPopular"
        Me.rdEVatPopular.Size = New System.Drawing.Size(66, 17)
        Me.rdEVatPopular.TabIndex = 3
        Me.rdEVatPopular.TabStop = True
        Me.rdEVatPopular.Text = "Popular"
        Me.rdEVatPopular.UseVisualStyleBackColor = False
        '
        'rdEVatLight
        '
        Me.rdEVatLight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEVatLight.Location = New System.Drawing.Point(5, 25)
        Me.rdEVatLight.Name = "rdEVatLight"
        Me.rdEVatLight.Size = New System.Drawing.Size(66, 17)
        Me.rdEVatLight.TabIndex = 2
        Me.rdEVatLight.TabStop = True
        Me.rdEVatLight.Text = "Light"
        Me.rdEVatLight.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(697, 118)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 15)
        Me.Label23.TabIndex = 219
        Me.Label23.Text = "SrNo"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(694, 98)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label22.Size = New System.Drawing.Size(80, 159)
        Me.Label22.TabIndex = 218
        Me.Label22.Text = "EASYVAT"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtEOSrNo
        '
        Me.txtEOSrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEOSrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEOSrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEOSrNo.AllowHelp = False
        Me.txtEOSrNo.AllowsNegative = False
        Me.txtEOSrNo.AllowsSpaces = True
        Me.txtEOSrNo.AllowType = False
        Me.txtEOSrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEOSrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEOSrNo.CharCase = False
        Me.txtEOSrNo.conStr = Nothing
        Me.txtEOSrNo.DecimalsPlaces = CType(0, Short)
        Me.txtEOSrNo.EnableHelpButton = False
        Me.txtEOSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEOSrNo.ForeColor = System.Drawing.Color.Black
        Me.txtEOSrNo.HasParentCntrl = True
        Me.txtEOSrNo.HelpFieldName = ""
        Me.txtEOSrNo.HelpImage = Nothing
        Me.txtEOSrNo.HelpKeyField = ""
        Me.txtEOSrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtEOSrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEOSrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEOSrNo.Location = New System.Drawing.Point(619, 136)
        Me.txtEOSrNo.MaxLength = 5
        Me.txtEOSrNo.MaxValue = 999999999999999.0R
        Me.txtEOSrNo.MinValue = 0.0R
        Me.txtEOSrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase_N
        Me.txtEOSrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtEOSrNo.Name = "txtEOSrNo"
        Me.txtEOSrNo.OpenHelpUp = False
        Me.txtEOSrNo.PinCode = False
        Me.txtEOSrNo.Size = New System.Drawing.Size(59, 21)
        Me.txtEOSrNo.TabIndex = 216
        Me.txtEOSrNo.TableName = ""
        Me.txtEOSrNo.Text = "0"
        Me.txtEOSrNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rdEOFull)
        Me.Panel1.Controls.Add(Me.rdEOPopular)
        Me.Panel1.Controls.Add(Me.rdEOLight)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(612, 159)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(74, 69)
        Me.Panel1.TabIndex = 213
        '
        'rdEOFull
        '
        Me.rdEOFull.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEOFull.Location = New System.Drawing.Point(6, 2)
        Me.rdEOFull.Name = "rdEOFull"
        Me.rdEOFull.Size = New System.Drawing.Size(66, 17)
        Me.rdEOFull.TabIndex = 1
        Me.rdEOFull.TabStop = True
        Me.rdEOFull.Text = "Full"
        Me.rdEOFull.UseVisualStyleBackColor = False
        '
        'rdEOPopular
        '
        Me.rdEOPopular.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEOPopular.Location = New System.Drawing.Point(5, 47)
        Me.rdEOPopular.Name = "rdEOPopular"
        Me.rdEOPopular.Size = New System.Drawing.Size(66, 17)
        Me.rdEOPopular.TabIndex = 3
        Me.rdEOPopular.TabStop = True
        Me.rdEOPopular.Text = "Popular"
        Me.rdEOPopular.UseVisualStyleBackColor = False
        '
        'rdEOLight
        '
        Me.rdEOLight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdEOLight.Location = New System.Drawing.Point(5, 25)
        Me.rdEOLight.Name = "rdEOLight"
        Me.rdEOLight.Size = New System.Drawing.Size(66, 17)
        Me.rdEOLight.TabIndex = 2
        Me.rdEOLight.TabStop = True
        Me.rdEOLight.Text = "Light"
        Me.rdEOLight.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(613, 118)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 15)
        Me.Label21.TabIndex = 215
        Me.Label21.Text = "SrNo"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(610, 97)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label24.Size = New System.Drawing.Size(80, 136)
        Me.Label24.TabIndex = 214
        Me.Label24.Text = "EASYOFFICE"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPayRemark
        '
        Me.txtPayRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPayRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPayRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPayRemark.AllowHelp = False
        Me.txtPayRemark.AllowsNegative = False
        Me.txtPayRemark.AllowsSpaces = True
        Me.txtPayRemark.AllowType = False
        Me.txtPayRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtPayRemark.CharCase = True
        Me.txtPayRemark.conStr = Nothing
        Me.txtPayRemark.DecimalsPlaces = CType(0, Short)
        Me.txtPayRemark.EnableHelpButton = False
        Me.txtPayRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayRemark.ForeColor = System.Drawing.Color.Black
        Me.txtPayRemark.HasParentCntrl = True
        Me.txtPayRemark.HelpFieldName = ""
        Me.txtPayRemark.HelpImage = Nothing
        Me.txtPayRemark.HelpKeyField = ""
        Me.txtPayRemark.InActiveBackColor = System.Drawing.Color.White
        Me.txtPayRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPayRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPayRemark.Location = New System.Drawing.Point(106, 283)
        Me.txtPayRemark.MaxValue = 999999999999999.0R
        Me.txtPayRemark.MinValue = 0.0R
        Me.txtPayRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase
        Me.txtPayRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtPayRemark.Name = "txtPayRemark"
        Me.txtPayRemark.OpenHelpUp = False
        Me.txtPayRemark.PinCode = False
        Me.txtPayRemark.Size = New System.Drawing.Size(372, 21)
        Me.txtPayRemark.TabIndex = 204
        Me.txtPayRemark.TableName = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 283)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 15)
        Me.Label18.TabIndex = 203
        Me.Label18.Text = "Remark"
        '
        'lblPCity
        '
        Me.lblPCity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCity.Location = New System.Drawing.Point(614, 47)
        Me.lblPCity.Name = "lblPCity"
        Me.lblPCity.Size = New System.Drawing.Size(167, 15)
        Me.lblPCity.TabIndex = 202
        Me.lblPCity.Text = "City"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Thistle
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(575, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 15)
        Me.Label20.TabIndex = 201
        Me.Label20.Text = "City"
        '
        'lblPArea
        '
        Me.lblPArea.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPArea.Location = New System.Drawing.Point(614, 26)
        Me.lblPArea.Name = "lblPArea"
        Me.lblPArea.Size = New System.Drawing.Size(167, 15)
        Me.lblPArea.TabIndex = 200
        Me.lblPArea.Text = "Area"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Thistle
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(575, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 15)
        Me.Label19.TabIndex = 199
        Me.Label19.Text = "Area"
        '
        'xlblName
        '
        Me.xlblName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xlblName.Location = New System.Drawing.Point(127, 47)
        Me.xlblName.Name = "xlblName"
        Me.xlblName.Size = New System.Drawing.Size(441, 15)
        Me.xlblName.TabIndex = 198
        Me.xlblName.Text = "Name"
        Me.xlblName.UseMnemonic = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Thistle
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(74, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 15)
        Me.Label15.TabIndex = 197
        Me.Label15.Text = "Name"
        '
        'xlblChqNo
        '
        Me.xlblChqNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xlblChqNo.Location = New System.Drawing.Point(276, 26)
        Me.xlblChqNo.Name = "xlblChqNo"
        Me.xlblChqNo.Size = New System.Drawing.Size(111, 15)
        Me.xlblChqNo.TabIndex = 195
        Me.xlblChqNo.Text = "Cheque #"
        '
        'xlblDate
        '
        Me.xlblDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xlblDate.Location = New System.Drawing.Point(127, 26)
        Me.xlblDate.Name = "xlblDate"
        Me.xlblDate.Size = New System.Drawing.Size(83, 15)
        Me.xlblDate.TabIndex = 194
        Me.xlblDate.Text = "Date"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Thistle
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(213, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 15)
        Me.Label13.TabIndex = 192
        Me.Label13.Text = "Cheque #"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Thistle
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(74, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 15)
        Me.Label12.TabIndex = 191
        Me.Label12.Text = "Date"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Thistle
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(781, 46)
        Me.Label11.TabIndex = 190
        Me.Label11.Text = "Payment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Details"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'oPaymentType
        '
        Me.oPaymentType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.oPaymentType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.oPaymentType.ActiveForeColor = System.Drawing.Color.Black
        Me.oPaymentType.AllowHelp = False
        Me.oPaymentType.AllowsNegative = False
        Me.oPaymentType.AllowsSpaces = True
        Me.oPaymentType.AllowType = False
        Me.oPaymentType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.oPaymentType.CharCase = True
        Me.oPaymentType.conStr = Nothing
        Me.oPaymentType.DecimalsPlaces = CType(0, Short)
        Me.oPaymentType.EnableHelpButton = False
        Me.oPaymentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oPaymentType.ForeColor = System.Drawing.Color.Black
        Me.oPaymentType.HasParentCntrl = True
        Me.oPaymentType.HelpFieldName = ""
        Me.oPaymentType.HelpImage = Nothing
        Me.oPaymentType.HelpKeyField = ""
        Me.oPaymentType.InActiveBackColor = System.Drawing.Color.White
        Me.oPaymentType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.oPaymentType.InActiveForeColor = System.Drawing.Color.Black
        Me.oPaymentType.Location = New System.Drawing.Point(254, 231)
        Me.oPaymentType.MaxValue = 999999999999999.0R
        Me.oPaymentType.MinValue = 0.0R
        Me.oPaymentType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase
        Me.oPaymentType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.oPaymentType.Name = "oPaymentType"
        Me.oPaymentType.OpenHelpUp = False
        Me.oPaymentType.PinCode = False
        Me.oPaymentType.Size = New System.Drawing.Size(172, 21)
        Me.oPaymentType.TabIndex = 189
        Me.oPaymentType.TableName = ""
        '
        'txtDSCQty
        '
        Me.txtDSCQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDSCQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDSCQty.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDSCQty.AllowHelp = False
        Me.txtDSCQty.AllowsNegative = False
        Me.txtDSCQty.AllowsSpaces = True
        Me.txtDSCQty.AllowType = False
        Me.txtDSCQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtDSCQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDSCQty.CharCase = False
        Me.txtDSCQty.conStr = Nothing
        Me.txtDSCQty.DecimalsPlaces = CType(0, Short)
        Me.txtDSCQty.EnableHelpButton = False
        Me.txtDSCQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDSCQty.ForeColor = System.Drawing.Color.Black
        Me.txtDSCQty.HasParentCntrl = True
        Me.txtDSCQty.HelpFieldName = ""
        Me.txtDSCQty.HelpImage = Nothing
        Me.txtDSCQty.HelpKeyField = ""
        Me.txtDSCQty.InActiveBackColor = System.Drawing.Color.White
        Me.txtDSCQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDSCQty.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDSCQty.Location = New System.Drawing.Point(106, 231)
        Me.txtDSCQty.MaxValue = 999999999999999.0R
        Me.txtDSCQty.MinValue = 0.0R
        Me.txtDSCQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase_N
        Me.txtDSCQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtDSCQty.Name = "txtDSCQty"
        Me.txtDSCQty.OpenHelpUp = False
        Me.txtDSCQty.PinCode = False
        Me.txtDSCQty.Size = New System.Drawing.Size(51, 21)
        Me.txtDSCQty.TabIndex = 188
        Me.txtDSCQty.TableName = ""
        Me.txtDSCQty.Text = "0"
        Me.txtDSCQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLANCount
        '
        Me.txtLANCount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLANCount.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtLANCount.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLANCount.AllowHelp = False
        Me.txtLANCount.AllowsNegative = False
        Me.txtLANCount.AllowsSpaces = True
        Me.txtLANCount.AllowType = False
        Me.txtLANCount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtLANCount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLANCount.CharCase = False
        Me.txtLANCount.conStr = Nothing
        Me.txtLANCount.DecimalsPlaces = CType(0, Short)
        Me.txtLANCount.EnableHelpButton = False
        Me.txtLANCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLANCount.ForeColor = System.Drawing.Color.Black
        Me.txtLANCount.HasParentCntrl = True
        Me.txtLANCount.HelpFieldName = ""
        Me.txtLANCount.HelpImage = Nothing
        Me.txtLANCount.HelpKeyField = ""
        Me.txtLANCount.InActiveBackColor = System.Drawing.Color.White
        Me.txtLANCount.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtLANCount.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLANCount.Location = New System.Drawing.Point(202, 184)
        Me.txtLANCount.MaxValue = 999999999999999.0R
        Me.txtLANCount.MinValue = 0.0R
        Me.txtLANCount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EditCase_N
        Me.txtLANCount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtLANCount.Name = "txtLANCount"
        Me.txtLANCount.OpenHelpUp = False
        Me.txtLANCount.PinCode = False
        Me.txtLANCount.Size = New System.Drawing.Size(67, 21)
        Me.txtLANCount.TabIndex = 187
        Me.txtLANCount.TableName = ""
        Me.txtLANCount.Text = "0"
        Me.txtLANCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbServiceType
        '
        Me.cmbServiceType.Enabled = False
        Me.cmbServiceType.FormattingEnabled = True
        Me.cmbServiceType.Items.AddRange(New Object() {"SYSTEM TRANSFER", "RE-INSTALLATION", "TRAINING", "TECHNICAL SOLUTION"})
        Me.cmbServiceType.Location = New System.Drawing.Point(392, 206)
        Me.cmbServiceType.Name = "cmbServiceType"
        Me.cmbServiceType.Size = New System.Drawing.Size(68, 24)
        Me.cmbServiceType.TabIndex = 180
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 15)
        Me.Label8.TabIndex = 185
        Me.Label8.Text = "Received By"
        '
        'cmbPayRcvdBy
        '
        Me.cmbPayRcvdBy.FormattingEnabled = True
        Me.cmbPayRcvdBy.Items.AddRange(New Object() {"COURIER", "ALEX", "BRIAN", "CHRIS", "DAVID", "OFFICE"})
        Me.cmbPayRcvdBy.Location = New System.Drawing.Point(106, 253)
        Me.cmbPayRcvdBy.Name = "cmbPayRcvdBy"
        Me.cmbPayRcvdBy.Size = New System.Drawing.Size(187, 24)
        Me.cmbPayRcvdBy.TabIndex = 183
        '
        'chkDSC
        '
        Me.chkDSC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkDSC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDSC.Location = New System.Drawing.Point(9, 232)
        Me.chkDSC.Name = "chkDSC"
        Me.chkDSC.Size = New System.Drawing.Size(89, 19)
        Me.chkDSC.TabIndex = 181
        Me.chkDSC.Text = "DSC"
        Me.chkDSC.UseVisualStyleBackColor = False
        '
        'SchkeInvest
        '
        Me.SchkeInvest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SchkeInvest.Enabled = False
        Me.SchkeInvest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchkeInvest.Location = New System.Drawing.Point(297, 209)
        Me.SchkeInvest.Name = "SchkeInvest"
        Me.SchkeInvest.Size = New System.Drawing.Size(91, 19)
        Me.SchkeInvest.TabIndex = 179
        Me.SchkeInvest.Text = "EINVEST"
        Me.SchkeInvest.UseVisualStyleBackColor = False
        '
        'SchkEasyVAT
        '
        Me.SchkEasyVAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SchkEasyVAT.Enabled = False
        Me.SchkEasyVAT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchkEasyVAT.Location = New System.Drawing.Point(202, 209)
        Me.SchkEasyVAT.Name = "SchkEasyVAT"
        Me.SchkEasyVAT.Size = New System.Drawing.Size(91, 19)
        Me.SchkEasyVAT.TabIndex = 178
        Me.SchkEasyVAT.Text = "EASYVAT"
        Me.SchkEasyVAT.UseVisualStyleBackColor = False
        '
        'SchkEasyOffice
        '
        Me.SchkEasyOffice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SchkEasyOffice.Enabled = False
        Me.SchkEasyOffice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchkEasyOffice.Location = New System.Drawing.Point(106, 209)
        Me.SchkEasyOffice.Name = "SchkEasyOffice"
        Me.SchkEasyOffice.Size = New System.Drawing.Size(91, 19)
        Me.SchkEasyOffice.TabIndex = 177
        Me.SchkEasyOffice.Text = "EasyOffice"
        Me.SchkEasyOffice.UseVisualStyleBackColor = False
        '
        'lchkeInvest
        '
        Me.lchkeInvest.BackColor = System.Drawing.Color.White
        Me.lchkeInvest.Enabled = False
        Me.lchkeInvest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lchkeInvest.Location = New System.Drawing.Point(488, 186)
        Me.lchkeInvest.Name = "lchkeInvest"
        Me.lchkeInvest.Size = New System.Drawing.Size(91, 19)
        Me.lchkeInvest.TabIndex = 175
        Me.lchkeInvest.Text = "EINVEST"
        Me.lchkeInvest.UseVisualStyleBackColor = False
        '
        'lchkEasyVAT
        '
        Me.lchkEasyVAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lchkEasyVAT.Enabled = False
        Me.lchkEasyVAT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lchkEasyVAT.Location = New System.Drawing.Point(297, 186)
        Me.lchkEasyVAT.Name = "lchkEasyVAT"
        Me.lchkEasyVAT.Size = New System.Drawing.Size(91, 19)
        Me.lchkEasyVAT.TabIndex = 174
        Me.lchkEasyVAT.Text = "EASYVAT"
        Me.lchkEasyVAT.UseVisualStyleBackColor = False
        '
        'LchkEasyOffice
        '
        Me.LchkEasyOffice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LchkEasyOffice.Enabled = False
        Me.LchkEasyOffice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LchkEasyOffice.Location = New System.Drawing.Point(106, 186)
        Me.LchkEasyOffice.Name = "LchkEasyOffice"
        Me.LchkEasyOffice.Size = New System.Drawing.Size(91, 19)
        Me.LchkEasyOffice.TabIndex = 173
        Me.LchkEasyOffice.Text = "EasyOffice"
        Me.LchkEasyOffice.UseVisualStyleBackColor = False
        '
        'ichkeXbrl
        '
        Me.ichkeXbrl.BackColor = System.Drawing.Color.White
        Me.ichkeXbrl.Enabled = False
        Me.ichkeXbrl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ichkeXbrl.ForeColor = System.Drawing.Color.Maroon
        Me.ichkeXbrl.Location = New System.Drawing.Point(392, 164)
        Me.ichkeXbrl.Name = "ichkeXbrl"
        Me.ichkeXbrl.Size = New System.Drawing.Size(91, 19)
        Me.ichkeXbrl.TabIndex = 170
        Me.ichkeXbrl.Text = "ValriLio"
        Me.ichkeXbrl.UseVisualStyleBackColor = False
        '
        'iChkECma
        '
        Me.iChkECma.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iChkECma.Enabled = False
        Me.iChkECma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkECma.Location = New System.Drawing.Point(488, 142)
        Me.iChkECma.Name = "iChkECma"
        Me.iChkECma.Size = New System.Drawing.Size(91, 19)
        Me.iChkECma.TabIndex = 166
        Me.iChkECma.Text = "EasyCMA"
        Me.iChkECma.UseVisualStyleBackColor = False
        '
        'iChkEROC
        '
        Me.iChkEROC.BackColor = System.Drawing.Color.White
        Me.iChkEROC.Enabled = False
        Me.iChkEROC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkEROC.ForeColor = System.Drawing.Color.Maroon
        Me.iChkEROC.Location = New System.Drawing.Point(297, 163)
        Me.iChkEROC.Name = "iChkEROC"
        Me.iChkEROC.Size = New System.Drawing.Size(91, 19)
        Me.iChkEROC.TabIndex = 169
        Me.iChkEROC.Text = "EasyGST"
        Me.iChkEROC.UseVisualStyleBackColor = False
        '
        'iChkeInv
        '
        Me.iChkeInv.BackColor = System.Drawing.Color.White
        Me.iChkeInv.Enabled = False
        Me.iChkeInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkeInv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.iChkeInv.Location = New System.Drawing.Point(202, 164)
        Me.iChkeInv.Name = "iChkeInv"
        Me.iChkeInv.Size = New System.Drawing.Size(91, 19)
        Me.iChkeInv.TabIndex = 168
        Me.iChkeInv.Text = "EINVEST"
        Me.iChkeInv.UseVisualStyleBackColor = False
        '
        'iChkSTax
        '
        Me.iChkSTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iChkSTax.Enabled = False
        Me.iChkSTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkSTax.Location = New System.Drawing.Point(392, 142)
        Me.iChkSTax.Name = "iChkSTax"
        Me.iChkSTax.Size = New System.Drawing.Size(91, 19)
        Me.iChkSTax.TabIndex = 165
        Me.iChkSTax.Text = "EasySERV"
        Me.iChkSTax.UseVisualStyleBackColor = False
        '
        'iChkEWealth
        '
        Me.iChkEWealth.BackColor = System.Drawing.Color.White
        Me.iChkEWealth.Enabled = False
        Me.iChkEWealth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkEWealth.Location = New System.Drawing.Point(488, 164)
        Me.iChkEWealth.Name = "iChkEWealth"
        Me.iChkEWealth.Size = New System.Drawing.Size(91, 19)
        Me.iChkEWealth.TabIndex = 171
        Me.iChkEWealth.Text = "EasyWealth"
        Me.iChkEWealth.UseVisualStyleBackColor = False
        '
        'iChkEAudit
        '
        Me.iChkEAudit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iChkEAudit.Enabled = False
        Me.iChkEAudit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkEAudit.Location = New System.Drawing.Point(297, 142)
        Me.iChkEAudit.Name = "iChkEAudit"
        Me.iChkEAudit.Size = New System.Drawing.Size(91, 19)
        Me.iChkEAudit.TabIndex = 164
        Me.iChkEAudit.Text = "EasyAUDIT"
        Me.iChkEAudit.UseVisualStyleBackColor = False
        '
        'iChkETds
        '
        Me.iChkETds.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iChkETds.Enabled = False
        Me.iChkETds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkETds.Location = New System.Drawing.Point(202, 142)
        Me.iChkETds.Name = "iChkETds"
        Me.iChkETds.Size = New System.Drawing.Size(91, 19)
        Me.iChkETds.TabIndex = 163
        Me.iChkETds.Text = "eTDSR"
        Me.iChkETds.UseVisualStyleBackColor = False
        '
        'iChkEVat
        '
        Me.iChkEVat.BackColor = System.Drawing.Color.White
        Me.iChkEVat.Enabled = False
        Me.iChkEVat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkEVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.iChkEVat.Location = New System.Drawing.Point(106, 164)
        Me.iChkEVat.Name = "iChkEVat"
        Me.iChkEVat.Size = New System.Drawing.Size(91, 19)
        Me.iChkEVat.TabIndex = 167
        Me.iChkEVat.Text = "EASYVAT"
        Me.iChkEVat.UseVisualStyleBackColor = False
        '
        'iChkETax
        '
        Me.iChkETax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iChkETax.Enabled = False
        Me.iChkETax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iChkETax.Location = New System.Drawing.Point(106, 142)
        Me.iChkETax.Name = "iChkETax"
        Me.iChkETax.Size = New System.Drawing.Size(91, 19)
        Me.iChkETax.TabIndex = 162
        Me.iChkETax.Text = "EasyTAX"
        Me.iChkETax.UseVisualStyleBackColor = False
        '
        'chkeXbrl
        '
        Me.chkeXbrl.BackColor = System.Drawing.Color.White
        Me.chkeXbrl.Enabled = False
        Me.chkeXbrl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkeXbrl.ForeColor = System.Drawing.Color.Maroon
        Me.chkeXbrl.Location = New System.Drawing.Point(392, 118)
        Me.chkeXbrl.Name = "chkeXbrl"
        Me.chkeXbrl.Size = New System.Drawing.Size(91, 19)
        Me.chkeXbrl.TabIndex = 159
        Me.chkeXbrl.Text = "ValriLio"
        Me.chkeXbrl.UseVisualStyleBackColor = False
        '
        'ChkOther
        '
        Me.ChkOther.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChkOther.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOther.Location = New System.Drawing.Point(172, 232)
        Me.ChkOther.Name = "ChkOther"
        Me.ChkOther.Size = New System.Drawing.Size(89, 19)
        Me.ChkOther.TabIndex = 182
        Me.ChkOther.Text = "OTHER"
        Me.ChkOther.UseVisualStyleBackColor = False
        '
        'ChkUpdt
        '
        Me.ChkUpdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkUpdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUpdt.Location = New System.Drawing.Point(9, 96)
        Me.ChkUpdt.Name = "ChkUpdt"
        Me.ChkUpdt.Size = New System.Drawing.Size(89, 19)
        Me.ChkUpdt.TabIndex = 150
        Me.ChkUpdt.Text = "UPDATE"
        Me.ChkUpdt.UseVisualStyleBackColor = False
        '
        'ChkInst
        '
        Me.ChkInst.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkInst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInst.Location = New System.Drawing.Point(9, 142)
        Me.ChkInst.Name = "ChkInst"
        Me.ChkInst.Size = New System.Drawing.Size(89, 19)
        Me.ChkInst.TabIndex = 161
        Me.ChkInst.Text = "INSTALL"
        Me.ChkInst.UseVisualStyleBackColor = False
        '
        'ChkServ
        '
        Me.ChkServ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkServ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkServ.Location = New System.Drawing.Point(9, 209)
        Me.ChkServ.Name = "ChkServ"
        Me.ChkServ.Size = New System.Drawing.Size(89, 19)
        Me.ChkServ.TabIndex = 176
        Me.ChkServ.Text = "SERVICE"
        Me.ChkServ.UseVisualStyleBackColor = False
        '
        'ChkLan
        '
        Me.ChkLan.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkLan.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLan.Location = New System.Drawing.Point(9, 186)
        Me.ChkLan.Name = "ChkLan"
        Me.ChkLan.Size = New System.Drawing.Size(91, 19)
        Me.ChkLan.TabIndex = 172
        Me.ChkLan.Text = "LAN"
        Me.ChkLan.UseVisualStyleBackColor = False
        '
        'ChkECma
        '
        Me.ChkECma.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkECma.Enabled = False
        Me.ChkECma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkECma.Location = New System.Drawing.Point(488, 96)
        Me.ChkECma.Name = "ChkECma"
        Me.ChkECma.Size = New System.Drawing.Size(91, 19)
        Me.ChkECma.TabIndex = 155
        Me.ChkECma.Text = "EasyCMA"
        Me.ChkECma.UseVisualStyleBackColor = False
        '
        'ChkEROC
        '
        Me.ChkEROC.BackColor = System.Drawing.Color.White
        Me.ChkEROC.Enabled = False
        Me.ChkEROC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEROC.ForeColor = System.Drawing.Color.Maroon
        Me.ChkEROC.Location = New System.Drawing.Point(297, 118)
        Me.ChkEROC.Name = "ChkEROC"
        Me.ChkEROC.Size = New System.Drawing.Size(91, 19)
        Me.ChkEROC.TabIndex = 158
        Me.ChkEROC.Text = "EasyGST"
        Me.ChkEROC.UseVisualStyleBackColor = False
        '
        'ChkeInv
        '
        Me.ChkeInv.BackColor = System.Drawing.Color.White
        Me.ChkeInv.Enabled = False
        Me.ChkeInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkeInv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkeInv.Location = New System.Drawing.Point(202, 118)
        Me.ChkeInv.Name = "ChkeInv"
        Me.ChkeInv.Size = New System.Drawing.Size(91, 19)
        Me.ChkeInv.TabIndex = 157
        Me.ChkeInv.Text = "EINVEST"
        Me.ChkeInv.UseVisualStyleBackColor = False
        '
        'ChkSTax
        '
        Me.ChkSTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkSTax.Enabled = False
        Me.ChkSTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSTax.Location = New System.Drawing.Point(392, 96)
        Me.ChkSTax.Name = "ChkSTax"
        Me.ChkSTax.Size = New System.Drawing.Size(91, 19)
        Me.ChkSTax.TabIndex = 154
        Me.ChkSTax.Text = "EasySERV"
        Me.ChkSTax.UseVisualStyleBackColor = False
        '
        'ChkEWealth
        '
        Me.ChkEWealth.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkEWealth.Enabled = False
        Me.ChkEWealth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEWealth.Location = New System.Drawing.Point(488, 118)
        Me.ChkEWealth.Name = "ChkEWealth"
        Me.ChkEWealth.Size = New System.Drawing.Size(91, 19)
        Me.ChkEWealth.TabIndex = 160
        Me.ChkEWealth.Text = "EasyWealth"
        Me.ChkEWealth.UseVisualStyleBackColor = False
        '
        'ChkEAudit
        '
        Me.ChkEAudit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkEAudit.Enabled = False
        Me.ChkEAudit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEAudit.Location = New System.Drawing.Point(297, 96)
        Me.ChkEAudit.Name = "ChkEAudit"
        Me.ChkEAudit.Size = New System.Drawing.Size(91, 19)
        Me.ChkEAudit.TabIndex = 153
        Me.ChkEAudit.Text = "EasyAUDIT"
        Me.ChkEAudit.UseVisualStyleBackColor = False
        '
        'ChkETds
        '
        Me.ChkETds.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkETds.Enabled = False
        Me.ChkETds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkETds.Location = New System.Drawing.Point(202, 96)
        Me.ChkETds.Name = "ChkETds"
        Me.ChkETds.Size = New System.Drawing.Size(91, 19)
        Me.ChkETds.TabIndex = 152
        Me.ChkETds.Text = "eTDSR"
        Me.ChkETds.UseVisualStyleBackColor = False
        '
        'ChkEVat
        '
        Me.ChkEVat.BackColor = System.Drawing.Color.White
        Me.ChkEVat.Enabled = False
        Me.ChkEVat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkEVat.Location = New System.Drawing.Point(106, 118)
        Me.ChkEVat.Name = "ChkEVat"
        Me.ChkEVat.Size = New System.Drawing.Size(91, 19)
        Me.ChkEVat.TabIndex = 156
        Me.ChkEVat.Text = "EASYVAT"
        Me.ChkEVat.UseVisualStyleBackColor = False
        '
        'ChkETax
        '
        Me.ChkETax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkETax.Enabled = False
        Me.ChkETax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkETax.Location = New System.Drawing.Point(106, 96)
        Me.ChkETax.Name = "ChkETax"
        Me.ChkETax.Size = New System.Drawing.Size(91, 19)
        Me.ChkETax.TabIndex = 151
        Me.ChkETax.Text = "EasyTAX"
        Me.ChkETax.UseVisualStyleBackColor = False
        '
        'pnlRunkey
        '
        Me.pnlRunkey.BackColor = System.Drawing.Color.Snow
        Me.pnlRunkey.Controls.Add(Me.Label82)
        Me.pnlRunkey.Controls.Add(Me.txtGSTSrNo)
        Me.pnlRunkey.Controls.Add(Me.Label81)
        Me.pnlRunkey.Controls.Add(Me.txtACCSrNo)
        Me.pnlRunkey.Controls.Add(Me.lblEVName)
        Me.pnlRunkey.Controls.Add(Me.lblEOName)
        Me.pnlRunkey.Controls.Add(Me.xlblAmount)
        Me.pnlRunkey.Controls.Add(Me.chkNeedtoCheck)
        Me.pnlRunkey.Controls.Add(Me.Label25)
        Me.pnlRunkey.Controls.Add(Me.cboCurrYear)
        Me.pnlRunkey.Controls.Add(Me.lblOldUpdate)
        Me.pnlRunkey.Controls.Add(Me.chkOCLR)
        Me.pnlRunkey.Controls.Add(Me.Label17)
        Me.pnlRunkey.Controls.Add(Me.txtvSrNo)
        Me.pnlRunkey.Controls.Add(Me.Label16)
        Me.pnlRunkey.Controls.Add(Me.txtSrNo)
        Me.pnlRunkey.Controls.Add(Me.pT)
        Me.pnlRunkey.Controls.Add(Me.pE)
        Me.pnlRunkey.Controls.Add(Me.pA)
        Me.pnlRunkey.Controls.Add(Me.pS)
        Me.pnlRunkey.Controls.Add(Me.Label14)
        Me.pnlRunkey.Controls.Add(Me.pC)
        Me.pnlRunkey.Controls.Add(Me.pV)
        Me.pnlRunkey.Controls.Add(Me.pX)
        Me.pnlRunkey.Controls.Add(Me.btnGenRunkey)
        Me.pnlRunkey.Controls.Add(Me.rchkeXbrl)
        Me.pnlRunkey.Controls.Add(Me.rChkECma)
        Me.pnlRunkey.Controls.Add(Me.rChkEROC)
        Me.pnlRunkey.Controls.Add(Me.CheckBox5)
        Me.pnlRunkey.Controls.Add(Me.rChkEAudit)
        Me.pnlRunkey.Controls.Add(Me.rChkETds)
        Me.pnlRunkey.Controls.Add(Me.rChkEVat)
        Me.pnlRunkey.Controls.Add(Me.rChkETax)
        Me.pnlRunkey.Controls.Add(Me.pR)
        Me.pnlRunkey.Controls.Add(Me.rChkSTax)
        Me.pnlRunkey.Location = New System.Drawing.Point(0, 306)
        Me.pnlRunkey.Name = "pnlRunkey"
        Me.pnlRunkey.Size = New System.Drawing.Size(784, 102)
        Me.pnlRunkey.TabIndex = 108
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Thistle
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(249, 33)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(24, 15)
        Me.Label82.TabIndex = 231
        Me.Label82.Text = "EG"
        '
        'txtGSTSrNo
        '
        Me.txtGSTSrNo.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtGSTSrNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTSrNo.Location = New System.Drawing.Point(280, 28)
        Me.txtGSTSrNo.Name = "txtGSTSrNo"
        Me.txtGSTSrNo.Size = New System.Drawing.Size(96, 24)
        Me.txtGSTSrNo.TabIndex = 230
        Me.txtGSTSrNo.Text = "GSTSRNO"
        Me.txtGSTSrNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Thistle
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(115, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(22, 15)
        Me.Label81.TabIndex = 229
        Me.Label81.Text = "EA"
        '
        'txtACCSrNo
        '
        Me.txtACCSrNo.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtACCSrNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCSrNo.Location = New System.Drawing.Point(146, 27)
        Me.txtACCSrNo.Name = "txtACCSrNo"
        Me.txtACCSrNo.Size = New System.Drawing.Size(96, 24)
        Me.txtACCSrNo.TabIndex = 228
        Me.txtACCSrNo.Text = "ACCSRNO"
        Me.txtACCSrNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEVName
        '
        Me.lblEVName.BackColor = System.Drawing.Color.Ivory
        Me.lblEVName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVName.Location = New System.Drawing.Point(446, 2)
        Me.lblEVName.Name = "lblEVName"
        Me.lblEVName.Size = New System.Drawing.Size(334, 24)
        Me.lblEVName.TabIndex = 227
        Me.lblEVName.Text = "EV"
        Me.lblEVName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEVName.UseMnemonic = False
        '
        'lblEOName
        '
        Me.lblEOName.BackColor = System.Drawing.Color.LightCyan
        Me.lblEOName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEOName.Location = New System.Drawing.Point(2, 2)
        Me.lblEOName.Name = "lblEOName"
        Me.lblEOName.Size = New System.Drawing.Size(316, 24)
        Me.lblEOName.TabIndex = 226
        Me.lblEOName.Text = "EO"
        Me.lblEOName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEOName.UseMnemonic = False
        '
        'xlblAmount
        '
        Me.xlblAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xlblAmount.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xlblAmount.ForeColor = System.Drawing.Color.White
        Me.xlblAmount.Location = New System.Drawing.Point(544, 23)
        Me.xlblAmount.Name = "xlblAmount"
        Me.xlblAmount.Size = New System.Drawing.Size(122, 32)
        Me.xlblAmount.TabIndex = 196
        Me.xlblAmount.Text = "Amount"
        Me.xlblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkNeedtoCheck
        '
        Me.chkNeedtoCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkNeedtoCheck.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedtoCheck.Location = New System.Drawing.Point(672, 24)
        Me.chkNeedtoCheck.Name = "chkNeedtoCheck"
        Me.chkNeedtoCheck.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.chkNeedtoCheck.Size = New System.Drawing.Size(109, 19)
        Me.chkNeedtoCheck.TabIndex = 225
        Me.chkNeedtoCheck.Text = "Need to Check"
        Me.chkNeedtoCheck.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Thistle
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(603, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 15)
        Me.Label25.TabIndex = 224
        Me.Label25.Text = "YEAR"
        '
        'cboCurrYear
        '
        Me.cboCurrYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrYear.FormattingEnabled = True
        Me.cboCurrYear.Items.AddRange(New Object() {"2024", "2023", "2022", "2021", "2020", "2019"})
        Me.cboCurrYear.Location = New System.Drawing.Point(587, 75)
        Me.cboCurrYear.Name = "cboCurrYear"
        Me.cboCurrYear.Size = New System.Drawing.Size(84, 24)
        Me.cboCurrYear.TabIndex = 223
        '
        'lblOldUpdate
        '
        Me.lblOldUpdate.BackColor = System.Drawing.Color.Blue
        Me.lblOldUpdate.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldUpdate.ForeColor = System.Drawing.Color.Yellow
        Me.lblOldUpdate.Location = New System.Drawing.Point(322, 2)
        Me.lblOldUpdate.Name = "lblOldUpdate"
        Me.lblOldUpdate.Size = New System.Drawing.Size(120, 24)
        Me.lblOldUpdate.TabIndex = 222
        Me.lblOldUpdate.Text = "ETASRCXV"
        Me.lblOldUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOCLR
        '
        Me.chkOCLR.BackColor = System.Drawing.Color.Lime
    End Sub


End Class

End Namespace
