Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.TxtLText3.ForeColor = System.Drawing.Color.Black
        Me.TxtLText3.HasParentCntrl = True
        Me.TxtLText3.HelpFieldName = ""
        Me.TxtLText3.HelpImage = Nothing
        Me.TxtLText3.HelpKeyField = ""
        Me.TxtLText3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText3.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText3.Location = New System.Drawing.Point(69, 105)
        Me.TxtLText3.MaxValue = 999999999999999.0R
        Me.TxtLText3.MinValue = 0R
        Me.TxtLText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CHAR
        Me.TxtLText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtLText3.Name = "TxtLText3"
        Me.TxtLText3.OpenHelpUp = False
        Me.TxtLText3.PinCode = False
        Me.TxtLText3.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText3.TabIndex = 5
        Me.TxtLText3.TableName = ""
        '
        'TxtLQty
        '
        Me.TxtLQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLQty.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLQty.AllowHelp = False
        Me.TxtLQty.AllowsNegative = False
        Me.TxtLQty.AllowsSpaces = True
        Me.TxtLQty.AllowType = False
        Me.TxtLQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstCapital
        Me.TxtLQty.BackColor = System.Drawing.Color.White
        Me.TxtLQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLQty.CharCase = False
        Me.TxtLQty.conStr = Nothing
        Me.TxtLQty.DecimalsPlaces = CType(3, Short)
        Me.TxtLQty.EnableHelpButton = False
        Me.TxtLQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLQty.ForeColor = System.Drawing.Color.Black
        Me.TxtLQty.HasParentCntrl = True
        Me.TxtLQty.HelpFieldName = ""
        Me.TxtLQty.HelpImage = Nothing
        Me.TxtLQty.HelpKeyField = ""
        Me.TxtLQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLQty.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLQty.Location = New System.Drawing.Point(69, 36)
        Me.TxtLQty.MaxValue = 999999999999999.0R
        Me.TxtLQty.MinValue = 0R
        Me.TxtLQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.INTEGER
        Me.TxtLQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtLQty.Name = "TxtLQty"
        Me.TxtLQty.OpenHelpUp = False
        Me.TxtLQty.PinCode = False
        Me.TxtLQty.Size = New System.Drawing.Size(81, 21)
        Me.TxtLQty.TabIndex = 2
        Me.TxtLQty.TableName = ""
        Me.TxtLQty.Text = "0"
        Me.TxtLQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLText3
        '
        Me.LblLText3.AutoSize = True
        Me.LblLText3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText3.Location = New System.Drawing.Point(6, 108)
        Me.LblLText3.Name = "LblLText3"
        Me.LblLText3.Size = New System.Drawing.Size(37, 14)
        Me.LblLText3.TabIndex = 365
        Me.LblLText3.Text = "Text-3"
        '
        'LblLQty
        '
        Me.LblLQty.AutoSize = True
        Me.LblLQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLQty.Location = New System.Drawing.Point(6, 39)
        Me.LblLQty.Name = "LblLQty"
        Me.LblLQty.Size = New System.Drawing.Size(47, 14)
        Me.LblLQty.TabIndex = 357
        Me.LblLQty.Text = "Quantity"
        '
        'TxtLText2
        '
        Me.TxtLText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText2.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText2.AllowHelp = False
        Me.TxtLText2.AllowsNegative = False
        Me.TxtLText2.AllowsSpaces = True
        Me.TxtLText2.AllowType = False
        Me.TxtLText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstCapital
        Me.TxtLText2.CharCase = True
        Me.TxtLText2.conStr = Nothing
        Me.TxtLText2.DecimalsPlaces = CType(0, Short)
        Me.TxtLText2.EnableHelpButton = False
        Me.TxtLText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText2.ForeColor = System.Drawing.Color.Black
        Me.TxtLText2.HasParentCntrl = True
        Me.TxtLText2.HelpFieldName = ""
        Me.TxtLText2.HelpImage = Nothing
        Me.TxtLText2.HelpKeyField = ""
        Me.TxtLText2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText2.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText2.Location = New System.Drawing.Point(69, 82)
        Me.TxtLText2.MaxValue = 999999999999999.0R
        Me.TxtLText2.MinValue = 0R
        Me.TxtLText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CHAR
        Me.TxtLText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtLText2.Name = "TxtLText2"
        Me.TxtLText2.OpenHelpUp = False
        Me.TxtLText2.PinCode = False
        Me.TxtLText2.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText2.TabIndex = 4
        Me.TxtLText2.TableName = ""
        '
        'LblLText1
        '
        Me.LblLText1.AutoSize = True
        Me.LblLText1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText1.Location = New System.Drawing.Point(6, 62)
        Me.LblLText1.Name = "LblLText1"
        Me.LblLText1.Size = New System.Drawing.Size(37, 14)
        Me.LblLText1.TabIndex = 361
        Me.LblLText1.Text = "Text-1"
        '
        'LblLText2
        '
        Me.LblLText2.AutoSize = True
        Me.LblLText2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText2.Location = New System.Drawing.Point(6, 85)
        Me.LblLText2.Name = "LblLText2"
        Me.LblLText2.Size = New System.Drawing.Size(37, 14)
        Me.LblLText2.TabIndex = 363
        Me.LblLText2.Text = "Text-2"
        '
        'TxtLText1
        '
        Me.TxtLText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText1.AllowHelp = False
        Me.TxtLText1.AllowsNegative = False
        Me.TxtLText1.AllowsSpaces = True
        Me.TxtLText1.AllowType = False
        Me.TxtLText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstCapital
        Me.TxtLText1.CharCase = True
        Me.TxtLText1.conStr = Nothing
        Me.TxtLText1.DecimalsPlaces = CType(0, Short)
        Me.TxtLText1.EnableHelpButton = False
        Me.TxtLText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText1.ForeColor = System.Drawing.Color.Black
        Me.TxtLText1.HasParentCntrl = True
        Me.TxtLText1.HelpFieldName = ""
        Me.TxtLText1.HelpImage = Nothing
        Me.TxtLText1.HelpKeyField = ""
        Me.TxtLText1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText1.Location = New System.Drawing.Point(69, 59)
        Me.TxtLText1.MaxValue = 999999999999999.0R
        Me.TxtLText1.MinValue = 0R
        Me.TxtLText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CHAR
        Me.TxtLText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtLText1.Name = "TxtLText1"
        Me.TxtLText1.OpenHelpUp = False
        Me.TxtLText1.PinCode = False
        Me.TxtLText1.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText1.TabIndex = 3
        Me.TxtLText1.TableName = ""
        '
        'TxtLPurcDet
        '
        Me.TxtLPurcDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLPurcDet.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLPurcDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.AllowHelp = False
        Me.TxtLPurcDet.AllowsNegative = False
        Me.TxtLPurcDet.AllowsSpaces = True
        Me.TxtLPurcDet.AllowType = False
        Me.TxtLPurcDet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstCapital
        Me.TxtLPurcDet.BackColor = System.Drawing.Color.White
        Me.TxtLPurcDet.BlankRowAdd = False
        Me.TxtLPurcDet.CharCase = True
        Me.TxtLPurcDet.ChkAll = Nothing
        Me.TxtLPurcDet.conStr = Nothing
        Me.TxtLPurcDet.DbCondition = ""
        Me.TxtLPurcDet.DbFieldNames = New String() {"QDESC", "QVAL", "T1", "T2", "T3", "N1", "SGSRNO", "GSRNO", "SRNO"}
        Me.TxtLPurcDet.DbFieldWidth = New Integer() {100, 60, 100, 100, 100, 70, 1, 1, 1}
        Me.TxtLPurcDet.DbGridHeadText = New String() {"Description", "Quantity", "T1", "T2", "T3", "N1", "SGSRNO", "GSRNO", "SRNO"}
        Me.TxtLPurcDet.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtLPurcDet.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtLPurcDet.DbSourceType = mySWTOOL.melraRel.DbSrcTy.LOCALDB
        Me.TxtLPurcDet.DbTableName = "GQTYDET"
        Me.TxtLPurcDet.DecimalsPlaces = CType(0, Short)
        Me.TxtLPurcDet.EnableHelpButton = False
        Me.TxtLPurcDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLPurcDet.ForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.GrdHlp = Nothing
        Me.TxtLPurcDet.GridAllowSorted = True
        Me.TxtLPurcDet.HasParentCntrl = True
        Me.TxtLPurcDet.HelpFieldName = ""
        Me.TxtLPurcDet.HelpImage = Nothing
        Me.TxtLPurcDet.HelpKeyField = "SRNO"
        Me.TxtLPurcDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLPurcDet.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLPurcDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.Location = New System.Drawing.Point(69, 13)
        Me.TxtLPurcDet.MaxValue = 999999999999999.0R
        Me.TxtLPurcDet.MinValue = 0R
        Me.TxtLPurcDet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CHAR
        Me.TxtLPurcDet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtLPurcDet.Name = "TxtLPurcDet"
        Me.TxtLPurcDet.OpenHelpUp = False
        Me.TxtLPurcDet.PinCode = False
        Me.TxtLPurcDet.ReadOnly = True
        Me.TxtLPurcDet.Size = New System.Drawing.Size(216, 21)
        Me.TxtLPurcDet.TabIndex = 1
        Me.TxtLPurcDet.TableName = ""
        Me.TxtLPurcDet.TxtSearch = Nothing
        Me.TxtLPurcDet.Visible = False
        '
        'TxtLDesc
        '
        Me.TxtLDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLDesc.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.AllowHelp = False
        Me.TxtLDesc.AllowsNegative = False
        Me.TxtLDesc.AllowsSpaces = True
        Me.TxtLDesc.AllowType = False
        Me.TxtLDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstCapital
        Me.TxtLDesc.CharCase = True
        Me.TxtLDesc.conStr = Nothing
        Me.TxtLDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtLDesc.EnableHelpButton = False
        Me.TxtLDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.HasParentCntrl = True
        Me.TxtLDesc.HelpFieldName = ""
        Me.TxtLDesc.HelpImage = Nothing
        Me.TxtLDesc.HelpKeyField = ""
        Me.TxtLDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLDesc.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.Location = New System.Drawing.Point(69, 13)
        Me.TxtLDesc.MaxValue = 999999999999999.0R
        Me.TxtLDesc.MinValue = 0R
        Me.TxtLDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CHAR
        Me.TxtLDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtLDesc.Name = "TxtLDesc"
        Me.TxtLDesc.OpenHelpUp = False
        Me.TxtLDesc.PinCode = False
        Me.TxtLDesc.Size = New System.Drawing.Size(158, 21)
        Me.TxtLDesc.TabIndex = 1
        Me.TxtLDesc.TableName = ""
        '
        'GCPDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlNEntry)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlQDet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GCPDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GCPDet"
        Me.PnlConsEnt.ResumeLayout(False)
        Me.PnlConsEnt.PerformLayout()
        Me.PnlPAuto.ResumeLayout(False)
        Me.PnlPAuto.PerformLayout()
        Me.PnlConsGrid.ResumeLayout(False)
        Me.PnlConsGrid.PerformLayout()
        Me.pnlbtnCons.ResumeLayout(False)
        CType(Me.DgConsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProdGrid.ResumeLayout(False)
        Me.PnlProdGrid.PerformLayout()
        Me.pnlBtnProd.ResumeLayout(False)
        CType(Me.DgProdGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProdEnt.ResumeLayout(False)
        Me.PnlProdEnt.PerformLayout()
        Me.PnlProd.ResumeLayout(False)
        Me.PnlProd.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlNEntry.ResumeLayout(False)
        Me.PnlNEntry.PerformLayout()
        Me.PnlNGdEntry.ResumeLayout(False)
        Me.PnlNGdEntry.PerformLayout()
        Me.PnlFormulaOthdet.ResumeLayout(False)
        Me.PnlFormulaOthdet.PerformLayout()
        Me.PnlProdMargin.ResumeLayout(False)
        Me.PnlProdMargin.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        Me.PnlNGdGrid.ResumeLayout(False)
        Me.PnlNGdGrid.PerformLayout()
        CType(Me.DgNGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlQDet.ResumeLayout(False)
        Me.PnlLotGrid.ResumeLayout(False)
        Me.PnlLotGrid.PerformLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLEntry.ResumeLayout(False)
        Me.PnlLEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
