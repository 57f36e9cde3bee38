Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'BtnALBack
        '
        Me.BtnALBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnALBack.Name = "BtnALBack"
        Me.BtnALBack.Size = New System.Drawing.Size(40, 20)
        Me.BtnALBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnALBack.TabIndex = 31
        Me.BtnALBack.Text = "Back"
        Me.BtnALBack.UseCompatibleTextRendering = True
        Me.BtnALBack.UseVisualStyleBackColor = False
        '
        'TxtAL1
        '
        Me.TxtAL1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL1.AllowHelp = False
        Me.TxtAL1.AllowsNegative = False
        Me.TxtAL1.AllowsSpaces = True
        Me.TxtAL1.AllowType = False
        Me.TxtAL1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ucase
        Me.TxtAL1.BackColor = System.Drawing.Color.White
        Me.TxtAL1.BlankRowAdd = True
        Me.TxtAL1.CharCase = True
        Me.TxtAL1.ChkAll = Nothing
        Me.TxtAL1.conStr = Nothing
        Me.TxtAL1.DbCondition = ""
        Me.TxtAL1.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL1.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL1.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL1.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtAL1.DbTableName = "GADDLS"
        Me.TxtAL1.DecimalsPlaces = CType(0, Short)
        Me.TxtAL1.EnableHelpButton = False
        Me.TxtAL1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL1.ForeColor = System.Drawing.Color.Black
        Me.TxtAL1.GrdHlp = Nothing
        Me.TxtAL1.GridAllowSorted = True
        Me.TxtAL1.HasParentCntrl = True
        Me.TxtAL1.HelpFieldName = ""
        Me.TxtAL1.HelpImage = Nothing
        Me.TxtAL1.HelpKeyField = ""
        Me.TxtAL1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL1.Location = New System.Drawing.Point(28, 78)
        Me.TxtAL1.MaxValue = 999999999999999.0R
        Me.TxtAL1.MinValue = 0R
        Me.TxtAL1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.VAL_NEQ_ZERO
        Me.TxtAL1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NULL_BLANK_NOT_ALLOWED_LOST_FOCUS
        Me.TxtAL1.Name = "TxtAL1"
        Me.TxtAL1.OpenHelpUp = True
        Me.TxtAL1.PinCode = False
        Me.TxtAL1.ReadOnly = True
        Me.TxtAL1.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL1.TabIndex = 1
        Me.TxtAL1.TableName = ""
        Me.TxtAL1.TxtSearch = Nothing
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(10, 81)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(14, 15)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "1"
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Azure
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(0, 208)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(798, 19)
        Me.Label86.TabIndex = 404
        Me.Label86.Text = "Enter negative value (- sign) at Amount for Less Particular"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.Visible = False
        '
        'LblMaxGSTRt
        '
        Me.LblMaxGSTRt.BackColor = System.Drawing.Color.LightCyan
        Me.LblMaxGSTRt.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblMaxGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaxGSTRt.ForeColor = System.Drawing.Color.Blue
        Me.LblMaxGSTRt.Location = New System.Drawing.Point(0, 0)
        Me.LblMaxGSTRt.Name = "LblMaxGSTRt"
        Me.LblMaxGSTRt.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LblMaxGSTRt.Size = New System.Drawing.Size(798, 30)
        Me.LblMaxGSTRt.TabIndex = 403
        Me.LblMaxGSTRt.Text = "Maximum GST Rate entered in Goods Detail is @ 0.00 %"
        Me.LblMaxGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddLess
        '
        Me.txtAddLess.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAddLess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAddLess.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAddLess.AllowHelp = False
        Me.txtAddLess.AllowsNegative = False
        Me.txtAddLess.AllowsSpaces = True
        Me.txtAddLess.AllowType = False
        Me.txtAddLess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ucase
        Me.txtAddLess.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddLess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddLess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddLess.CharCase = False
        Me.txtAddLess.conStr = Nothing
        Me.txtAddLess.DecimalsPlaces = CType(2, Short)
        Me.txtAddLess.Enabled = False
        Me.txtAddLess.EnableHelpButton = False
        Me.txtAddLess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddLess.ForeColor = System.Drawing.Color.Black
        Me.txtAddLess.HasParentCntrl = True
        Me.txtAddLess.HelpFieldName = ""
        Me.txtAddLess.HelpImage = Nothing
        Me.txtAddLess.HelpKeyField = ""
        Me.txtAddLess.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAddLess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAddLess.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAddLess.Location = New System.Drawing.Point(276, 18)
        Me.txtAddLess.MaxValue = 999999999999999.0R
        Me.txtAddLess.MinValue = 0R
        Me.txtAddLess.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ANY_VAL
        Me.txtAddLess.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NULL_BLANK_NOT_ALLOWED_LOST_FOCUS
        Me.txtAddLess.Name = "txtAddLess"
        Me.txtAddLess.OpenHelpUp = False
        Me.txtAddLess.PinCode = False
        Me.txtAddLess.Size = New System.Drawing.Size(64, 22)
        Me.txtAddLess.TabIndex = 673
        Me.txtAddLess.TableName = ""
        Me.txtAddLess.Text = "0"
        Me.txtAddLess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnAddLs
        '
        Me.BtnAddLs.BackColor = System.Drawing.Color.White
        Me.BtnAddLs.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddLs.FlatAppearance.BorderSize = 2
        Me.BtnAddLs.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddLs.ForeColor = System.Drawing.Color.Black
        Me.BtnAddLs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddLs.ImageKey = "(none)"
        Me.BtnAddLs.Location = New System.Drawing.Point(276, 1)
        Me.BtnAddLs.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddLs.Name = "BtnAddLs"
        Me.BtnAddLs.Size = New System.Drawing.Size(64, 17)
        Me.BtnAddLs.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnAddLs.TabIndex = 674
        Me.BtnAddLs.Text = "CHARGES"
        Me.BtnAddLs.UseCompatibleTextRendering = True
        Me.BtnAddLs.UseVisualStyleBackColor = False
        '
        'GOrdForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlOthDet)
        Me.Controls.Add(Me.PnlGoodsH)
        Me.Controls.Add(Me.PnlGOtherDet)
        Me.Controls.Add(Me.PnlConDet)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlAddLs)
        Me.Controls.Add(Me.PnlQtyDet)
        Me.Controls.Add(Me.PnlViewRem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GOrdForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GOrdForm"
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlDirectParty.ResumeLayout(False)
        Me.PnlDirectParty.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        Me.PnlGTotal.ResumeLayout(False)
        Me.PnlGTotal.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodsEnt.ResumeLayout(False)
        Me.PnlGoodsEnt.PerformLayout()
        Me.pnlGTaxEntry.ResumeLayout(False)
        Me.pnlGTaxEntry.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOthDet.ResumeLayout(False)
        Me.PnlOthDet.PerformLayout()
        Me.PnlViewRem.ResumeLayout(False)
        Me.PnlViewRem.PerformLayout()
        Me.PnlConDet.ResumeLayout(False)
        Me.PnlConDet.PerformLayout()
        Me.PnlGOtherDet.ResumeLayout(False)
        Me.PnlGOtherDet.PerformLayout()
        Me.PnlQtyDet.ResumeLayout(False)
        Me.PnlQtyEntry.ResumeLayout(False)
        Me.PnlQtyEntry.PerformLayout()
        Me.PnlQtyGrid.ResumeLayout(False)
        CType(Me.DgQtyDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodsH.ResumeLayout(False)
        Me.PnlGoodsH.PerformLayout()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlAddLs.ResumeLayout(False)
        Me.PnlAddLs.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
