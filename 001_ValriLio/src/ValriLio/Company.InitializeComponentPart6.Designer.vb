Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Company))
        Me.TxtGSTUNm.AllowsSpaces = True
        Me.TxtGSTUNm.AllowType = False
        Me.TxtGSTUNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGSTUNm.CharCase = True
        Me.TxtGSTUNm.conStr = Nothing
        Me.TxtGSTUNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGSTUNm.EnableHelpButton = False
        Me.TxtGSTUNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTUNm.HasParentCntrl = True
        Me.TxtGSTUNm.HelpFieldName = ""
        Me.TxtGSTUNm.HelpImage = Nothing
        Me.TxtGSTUNm.HelpKeyField = ""
        Me.TxtGSTUNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTUNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTUNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTUNm.Location = New System.Drawing.Point(134, 121)
        Me.TxtGSTUNm.MaxLength = 30
        Me.TxtGSTUNm.MaxValue = 999999999999999.0R
        Me.TxtGSTUNm.MinValue = 0R
        Me.TxtGSTUNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flgString
        Me.TxtGSTUNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phoneNo
        Me.TxtGSTUNm.Name = "TxtGSTUNm"
        Me.TxtGSTUNm.OpenHelpUp = False
        Me.TxtGSTUNm.PinCode = False
        Me.TxtGSTUNm.Size = New System.Drawing.Size(123, 20)
        Me.TxtGSTUNm.TabIndex = 5
        Me.TxtGSTUNm.TableName = ""
        '
        'TxtTDSPass
        '
        Me.TxtTDSPass.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDSPass.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSPass.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSPass.AllowHelp = False
        Me.TxtTDSPass.AllowsNegative = False
        Me.TxtTDSPass.AllowsSpaces = True
        Me.TxtTDSPass.AllowType = False
        Me.TxtTDSPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTDSPass.CharCase = True
        Me.TxtTDSPass.conStr = Nothing
        Me.TxtTDSPass.DecimalsPlaces = CType(0, Short)
        Me.TxtTDSPass.EnableHelpButton = False
        Me.TxtTDSPass.ForeColor = System.Drawing.Color.Black
        Me.TxtTDSPass.HasParentCntrl = True
        Me.TxtTDSPass.HelpFieldName = ""
        Me.TxtTDSPass.HelpImage = Nothing
        Me.TxtTDSPass.HelpKeyField = ""
        Me.TxtTDSPass.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDSPass.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSPass.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSPass.Location = New System.Drawing.Point(277, 95)
        Me.TxtTDSPass.MaxLength = 30
        Me.TxtTDSPass.MaxValue = 999999999999999.0R
        Me.TxtTDSPass.MinValue = 0R
        Me.TxtTDSPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flgString
        Me.TxtTDSPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phoneNo
        Me.TxtTDSPass.Name = "TxtTDSPass"
        Me.TxtTDSPass.OpenHelpUp = False
        Me.TxtTDSPass.PinCode = False
        Me.TxtTDSPass.Size = New System.Drawing.Size(123, 20)
        Me.TxtTDSPass.TabIndex = 4
        Me.TxtTDSPass.TableName = ""
        Me.TxtTDSPass.UseSystemPasswordChar = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(55, 98)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 15)
        Me.Label68.TabIndex = 497
        Me.Label68.Text = "TDSCPC"
        '
        'TxtTdsUNm
        '
        Me.TxtTdsUNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTdsUNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTdsUNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTdsUNm.AllowHelp = False
        Me.TxtTdsUNm.AllowsNegative = False
        Me.TxtTdsUNm.AllowsSpaces = True
        Me.TxtTdsUNm.AllowType = False
        Me.TxtTdsUNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTdsUNm.CharCase = True
        Me.TxtTdsUNm.conStr = Nothing
        Me.TxtTdsUNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTdsUNm.EnableHelpButton = False
        Me.TxtTdsUNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTdsUNm.HasParentCntrl = True
        Me.TxtTdsUNm.HelpFieldName = ""
        Me.TxtTdsUNm.HelpImage = Nothing
        Me.TxtTdsUNm.HelpKeyField = ""
        Me.TxtTdsUNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTdsUNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTdsUNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTdsUNm.Location = New System.Drawing.Point(134, 95)
        Me.TxtTdsUNm.MaxLength = 30
        Me.TxtTdsUNm.MaxValue = 999999999999999.0R
        Me.TxtTdsUNm.MinValue = 0R
        Me.TxtTdsUNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flgString
        Me.TxtTdsUNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phoneNo
        Me.TxtTdsUNm.Name = "TxtTdsUNm"
        Me.TxtTdsUNm.OpenHelpUp = False
        Me.TxtTdsUNm.PinCode = False
        Me.TxtTdsUNm.Size = New System.Drawing.Size(123, 20)
        Me.TxtTdsUNm.TabIndex = 3
        Me.TxtTdsUNm.TableName = ""
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(277, 46)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(61, 15)
        Me.Label69.TabIndex = 494
        Me.Label69.Text = "Password"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(134, 46)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(68, 15)
        Me.Label70.TabIndex = 493
        Me.Label70.Text = "User name"
        '
        'TxtITPass
        '
        Me.TxtITPass.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtITPass.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtITPass.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtITPass.AllowHelp = False
        Me.TxtITPass.AllowsNegative = False
        Me.TxtITPass.AllowsSpaces = True
        Me.TxtITPass.AllowType = False
        Me.TxtITPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtITPass.CharCase = True
        Me.TxtITPass.conStr = Nothing
        Me.TxtITPass.DecimalsPlaces = CType(0, Short)
        Me.TxtITPass.EnableHelpButton = False
        Me.TxtITPass.ForeColor = System.Drawing.Color.Black
        Me.TxtITPass.HasParentCntrl = True
        Me.TxtITPass.HelpFieldName = ""
        Me.TxtITPass.HelpImage = Nothing
        Me.TxtITPass.HelpKeyField = ""
        Me.TxtITPass.InActiveBackColor = System.Drawing.Color.White
        Me.TxtITPass.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtITPass.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtITPass.Location = New System.Drawing.Point(277, 69)
        Me.TxtITPass.MaxLength = 30
        Me.TxtITPass.MaxValue = 999999999999999.0R
        Me.TxtITPass.MinValue = 0R
        Me.TxtITPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flgString
        Me.TxtITPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phoneNo
        Me.TxtITPass.Name = "TxtITPass"
        Me.TxtITPass.OpenHelpUp = False
        Me.TxtITPass.PinCode = False
        Me.TxtITPass.Size = New System.Drawing.Size(123, 20)
        Me.TxtITPass.TabIndex = 2
        Me.TxtITPass.TableName = ""
        Me.TxtITPass.UseSystemPasswordChar = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(55, 72)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(71, 15)
        Me.Label71.TabIndex = 492
        Me.Label71.Text = "Income Tax"
        '
        'TxtITUNm
        '
        Me.TxtITUNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtITUNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtITUNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtITUNm.AllowHelp = False
        Me.TxtITUNm.AllowsNegative = False
        Me.TxtITUNm.AllowsSpaces = True
        Me.TxtITUNm.AllowType = False
        Me.TxtITUNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtITUNm.CharCase = True
        Me.TxtITUNm.conStr = Nothing
        Me.TxtITUNm.DecimalsPlaces = CType(0, Short)
        Me.TxtITUNm.EnableHelpButton = False
        Me.TxtITUNm.ForeColor = System.Drawing.Color.Black
        Me.TxtITUNm.HasParentCntrl = True
        Me.TxtITUNm.HelpFieldName = ""
        Me.TxtITUNm.HelpImage = Nothing
        Me.TxtITUNm.HelpKeyField = ""
        Me.TxtITUNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtITUNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtITUNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtITUNm.Location = New System.Drawing.Point(134, 69)
        Me.TxtITUNm.MaxLength = 30
        Me.TxtITUNm.MaxValue = 999999999999999.0R
        Me.TxtITUNm.MinValue = 0R
        Me.TxtITUNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flgString
        Me.TxtITUNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phoneNo
        Me.TxtITUNm.Name = "TxtITUNm"
        Me.TxtITUNm.OpenHelpUp = False
        Me.TxtITUNm.PinCode = False
        Me.TxtITUNm.Size = New System.Drawing.Size(123, 20)
        Me.TxtITUNm.TabIndex = 1
        Me.TxtITUNm.TableName = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(560, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 30)
        Me.PictureBox1.TabIndex = 562
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lblFinYear
        '
        Me.lblFinYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFinYear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinYear.ForeColor = System.Drawing.Color.Black
        Me.lblFinYear.Location = New System.Drawing.Point(246, 11)
        Me.lblFinYear.Name = "lblFinYear"
        Me.lblFinYear.Size = New System.Drawing.Size(306, 30)
        Me.lblFinYear.TabIndex = 563
        Me.lblFinYear.Text = "FY"
        Me.lblFinYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Company
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.BtnMin)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlPasswd)
        Me.Controls.Add(Me.PnlPassword)
        Me.Controls.Add(Me.PnlAddr)
        Me.Controls.Add(Me.pnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Company"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VALRILIO"
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.PnlGType.ResumeLayout(False)
        Me.PnlGType.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.PnlGroupOpt.ResumeLayout(False)
        Me.PnlGroupOpt.PerformLayout()
        CType(Me.DgCmpList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPassword.ResumeLayout(False)
        Me.PnlPassEnt.ResumeLayout(False)
        Me.PnlPassEnt.PerformLayout()
        Me.PnlPassConf.ResumeLayout(False)
        Me.PnlPassConf.PerformLayout()
        Me.PnlAddr.ResumeLayout(False)
        Me.PnlAddr.PerformLayout()
        Me.PnlPasswd.ResumeLayout(False)
        Me.PnlPasswd.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
