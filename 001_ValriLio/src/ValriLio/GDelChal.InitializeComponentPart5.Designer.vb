Namespace ValriLio
Partial Class GDelChal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.TxtGNum1.AllowsSpaces = True
        Me.TxtGNum1.AllowType = False
        Me.TxtGNum1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIS
        Me.TxtGNum1.CharCase = True
        Me.TxtGNum1.conStr = Nothing
        Me.TxtGNum1.DecimalsPlaces = CType(0, Short)
        Me.TxtGNum1.EnableHelpButton = False
        Me.TxtGNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNum1.ForeColor = System.Drawing.Color.Black
        Me.TxtGNum1.HasParentCntrl = True
        Me.TxtGNum1.HelpFieldName = ""
        Me.TxtGNum1.HelpImage = Nothing
        Me.TxtGNum1.HelpKeyField = ""
        Me.TxtGNum1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNum1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGNum1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum1.Location = New System.Drawing.Point(420, 51)
        Me.TxtGNum1.MaxValue = 999999999999990.0R
        Me.TxtGNum1.MinValue = 0.0R
        Me.TxtGNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlagNumeric
        Me.TxtGNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SimpleText
        Me.TxtGNum1.Name = "TxtGNum1"
        Me.TxtGNum1.OpenHelpUp = False
        Me.TxtGNum1.PinCode = False
        Me.TxtGNum1.Size = New System.Drawing.Size(90, 21)
        Me.TxtGNum1.TabIndex = 9
        Me.TxtGNum1.TableName = ""
        Me.TxtGNum1.Text = "0"
        Me.TxtGNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGText4
        '
        Me.LblGText4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText4.Location = New System.Drawing.Point(12, 123)
        Me.LblGText4.Name = "LblGText4"
        Me.LblGText4.Size = New System.Drawing.Size(128, 15)
        Me.LblGText4.TabIndex = 454
        Me.LblGText4.Text = "PROMPT-4"
        '
        'TxtGText4
        '
        Me.TxtGText4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText4.AllowHelp = False
        Me.TxtGText4.AllowsNegative = False
        Me.TxtGText4.AllowsSpaces = True
        Me.TxtGText4.AllowType = False
        Me.TxtGText4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIS
        Me.TxtGText4.CharCase = True
        Me.TxtGText4.conStr = Nothing
        Me.TxtGText4.DecimalsPlaces = CType(0, Short)
        Me.TxtGText4.EnableHelpButton = False
        Me.TxtGText4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText4.ForeColor = System.Drawing.Color.Black
        Me.TxtGText4.HasParentCntrl = True
        Me.TxtGText4.HelpFieldName = ""
        Me.TxtGText4.HelpImage = Nothing
        Me.TxtGText4.HelpKeyField = ""
        Me.TxtGText4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText4.Location = New System.Drawing.Point(144, 120)
        Me.TxtGText4.MaxValue = 999999999999990.0R
        Me.TxtGText4.MinValue = 0.0R
        Me.TxtGText4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlagAlphaNumeric
        Me.TxtGText4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SimpleText
        Me.TxtGText4.Name = "TxtGText4"
        Me.TxtGText4.OpenHelpUp = False
        Me.TxtGText4.PinCode = False
        Me.TxtGText4.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText4.TabIndex = 4
        Me.TxtGText4.TableName = ""
        '
        'LblGText3
        '
        Me.LblGText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText3.Location = New System.Drawing.Point(12, 100)
        Me.LblGText3.Name = "LblGText3"
        Me.LblGText3.Size = New System.Drawing.Size(128, 15)
        Me.LblGText3.TabIndex = 453
        Me.LblGText3.Text = "PROMPT-3"
        '
        'TxtGText3
        '
        Me.TxtGText3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText3.AllowHelp = False
        Me.TxtGText3.AllowsNegative = False
        Me.TxtGText3.AllowsSpaces = True
        Me.TxtGText3.AllowType = False
        Me.TxtGText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIS
        Me.TxtGText3.CharCase = True
        Me.TxtGText3.conStr = Nothing
        Me.TxtGText3.DecimalsPlaces = CType(0, Short)
        Me.TxtGText3.EnableHelpButton = False
        Me.TxtGText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText3.ForeColor = System.Drawing.Color.Black
        Me.TxtGText3.HasParentCntrl = True
        Me.TxtGText3.HelpFieldName = ""
        Me.TxtGText3.HelpImage = Nothing
        Me.TxtGText3.HelpKeyField = ""
        Me.TxtGText3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText3.Location = New System.Drawing.Point(144, 97)
        Me.TxtGText3.MaxValue = 999999999999990.0R
        Me.TxtGText3.MinValue = 0.0R
        Me.TxtGText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlagAlphaNumeric
        Me.TxtGText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SimpleText
        Me.TxtGText3.Name = "TxtGText3"
        Me.TxtGText3.OpenHelpUp = False
        Me.TxtGText3.PinCode = False
        Me.TxtGText3.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText3.TabIndex = 3
        Me.TxtGText3.TableName = ""
        '
        'LblGText2
        '
        Me.LblGText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText2.Location = New System.Drawing.Point(12, 77)
        Me.LblGText2.Name = "LblGText2"
        Me.LblGText2.Size = New System.Drawing.Size(128, 15)
        Me.LblGText2.TabIndex = 452
        Me.LblGText2.Text = "PROMPT-2"
        '
        'TxtGText2
        '
        Me.TxtGText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText2.AllowHelp = False
        Me.TxtGText2.AllowsNegative = False
        Me.TxtGText2.AllowsSpaces = True
        Me.TxtGText2.AllowType = False
        Me.TxtGText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIS
        Me.TxtGText2.CharCase = True
        Me.TxtGText2.conStr = Nothing
        Me.TxtGText2.DecimalsPlaces = CType(0, Short)
        Me.TxtGText2.EnableHelpButton = False
        Me.TxtGText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText2.ForeColor = System.Drawing.Color.Black
        Me.TxtGText2.HasParentCntrl = True
        Me.TxtGText2.HelpFieldName = ""
        Me.TxtGText2.HelpImage = Nothing
        Me.TxtGText2.HelpKeyField = ""
        Me.TxtGText2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText2.Location = New System.Drawing.Point(144, 74)
        Me.TxtGText2.MaxValue = 999999999999990.0R
        Me.TxtGText2.MinValue = 0.0R
        Me.TxtGText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlagAlphaNumeric
        Me.TxtGText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SimpleText
        Me.TxtGText2.Name = "TxtGText2"
        Me.TxtGText2.OpenHelpUp = False
        Me.TxtGText2.PinCode = False
        Me.TxtGText2.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText2.TabIndex = 2
        Me.TxtGText2.TableName = ""
        '
        'LblGText1
        '
        Me.LblGText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText1.Location = New System.Drawing.Point(12, 54)
        Me.LblGText1.Name = "LblGText1"
        Me.LblGText1.Size = New System.Drawing.Size(128, 15)
        Me.LblGText1.TabIndex = 451
        Me.LblGText1.Text = "PROMPT-1"
        '
        'TxtGText1
        '
        Me.TxtGText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText1.AllowHelp = False
        Me.TxtGText1.AllowsNegative = False
        Me.TxtGText1.AllowsSpaces = True
        Me.TxtGText1.AllowType = False
        Me.TxtGText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIS
        Me.TxtGText1.CharCase = True
        Me.TxtGText1.conStr = Nothing
        Me.TxtGText1.DecimalsPlaces = CType(0, Short)
        Me.TxtGText1.EnableHelpButton = False
        Me.TxtGText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText1.ForeColor = System.Drawing.Color.Black
        Me.TxtGText1.HasParentCntrl = True
        Me.TxtGText1.HelpFieldName = ""
        Me.TxtGText1.HelpImage = Nothing
        Me.TxtGText1.HelpKeyField = ""
        Me.TxtGText1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtGText1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText1.Location = New System.Drawing.Point(144, 51)
        Me.TxtGText1.MaxValue = 999999999999990.0R
        Me.TxtGText1.MinValue = 0.0R
        Me.TxtGText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlagAlphaNumeric
        Me.TxtGText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SimpleText
        Me.TxtGText1.Name = "TxtGText1"
        Me.TxtGText1.OpenHelpUp = False
        Me.TxtGText1.PinCode = False
        Me.TxtGText1.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText1.TabIndex = 1
        Me.TxtGText1.TableName = ""
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Linen
        Me.Label131.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(0, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(798, 33)
        Me.Label131.TabIndex = 470
        Me.Label131.Text = "OTHER DETAIL"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GDelChal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlGOtherDet)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlConDet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GDelChal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GDelChal"
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGoodsEnt.ResumeLayout(False)
        Me.PnlGoodsEnt.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlViewRem.ResumeLayout(False)
        Me.PnlViewRem.PerformLayout()
        Me.PnlConDet.ResumeLayout(False)
        Me.PnlConDet.PerformLayout()
        Me.PnlGOtherDet.ResumeLayout(False)
        Me.PnlGOtherDet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
