Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me.btnUAGst.UseVisualStyleBackColor = False
        Me.btnUAGst.Visible = False
        '
        'btnUGST21
        '
        Me.btnUGST21.BackColor = System.Drawing.Color.White
        Me.btnUGST21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST21.Location = New System.Drawing.Point(84, 3)
        Me.btnUGST21.Name = "btnUGST21"
        Me.btnUGST21.Size = New System.Drawing.Size(27, 20)
        Me.btnUGST21.TabIndex = 1005
        Me.btnUGST21.TabStop = False
        Me.btnUGST21.Text = "G20"
        Me.btnUGST21.UseVisualStyleBackColor = False
        Me.btnUGST21.Visible = False
        '
        'btnUAcc201
        '
        Me.btnUAcc201.BackColor = System.Drawing.Color.White
        Me.btnUAcc201.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc201.Location = New System.Drawing.Point(57, 3)
        Me.btnUAcc201.Name = "btnUAcc201"
        Me.btnUAcc201.Size = New System.Drawing.Size(27, 20)
        Me.btnUAcc201.TabIndex = 1004
        Me.btnUAcc201.TabStop = False
        Me.btnUAcc201.Text = "A20"
        Me.btnUAcc201.UseVisualStyleBackColor = False
        Me.btnUAcc201.Visible = False
        '
        'btnUAcc21
        '
        Me.btnUAcc21.BackColor = System.Drawing.Color.White
        Me.btnUAcc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUAcc21.Location = New System.Drawing.Point(111, 3)
        Me.btnUAcc21.Name = "btnUAcc21"
        Me.btnUAcc21.Size = New System.Drawing.Size(27, 20)
        Me.btnUAcc21.TabIndex = 1013
        Me.btnUAcc21.Text = "A21"
        Me.btnUAcc21.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc21.UseVisualStyleBackColor = False
        Me.btnUAcc21.Visible = False
        '
        'btnUGST2122
        '
        Me.btnUGST2122.BackColor = System.Drawing.Color.White
        Me.btnUGST2122.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUGST2122.Location = New System.Drawing.Point(138, 3)
        Me.btnUGST2122.Name = "btnUGST2122"
        Me.btnUGST2122.Size = New System.Drawing.Size(27, 20)
        Me.btnUGST2122.TabIndex = 1012
        Me.btnUGST2122.Text = "G21"
        Me.btnUGST2122.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST2122.UseVisualStyleBackColor = False
        Me.btnUGST2122.Visible = False
        '
        'pnlActButn
        '
        Me.pnlActButn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlActButn.Controls.Add(Me.btnUAcc24)
        Me.pnlActButn.Controls.Add(Me.btnUGST23)
        Me.pnlActButn.Controls.Add(Me.btnUL1)
        Me.pnlActButn.Controls.Add(Me.btnUAGst)
        Me.pnlActButn.Controls.Add(Me.btnUAcc21)
        Me.pnlActButn.Controls.Add(Me.btnUAcc201)
        Me.pnlActButn.Controls.Add(Me.btnUGST2122)
        Me.pnlActButn.Controls.Add(Me.btnUGST21)
        Me.pnlActButn.Controls.Add(Me.btnUAcc23)
        Me.pnlActButn.Controls.Add(Me.btnUGST22)
        Me.pnlActButn.Controls.Add(Me.btnUGST24)
        Me.pnlActButn.Controls.Add(Me.btnGoforRun)
        Me.pnlActButn.Controls.Add(Me.btnUAcc22)
        Me.pnlActButn.Controls.Add(Me.btnDscRcpt)
        Me.pnlActButn.Location = New System.Drawing.Point(95, -1)
        Me.pnlActButn.Name = "pnlActButn"
        Me.pnlActButn.Size = New System.Drawing.Size(393, 26)
        Me.pnlActButn.TabIndex = 1014
        Me.pnlActButn.Visible = False
        '
        'btnUAcc24
        '
        Me.btnUAcc24.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc24.Location = New System.Drawing.Point(302, 2)
        Me.btnUAcc24.Name = "btnUAcc24"
        Me.btnUAcc24.Size = New System.Drawing.Size(43, 22)
        Me.btnUAcc24.TabIndex = 1019
        Me.btnUAcc24.Text = "UA24"
        Me.btnUAcc24.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc24.UseVisualStyleBackColor = False
        Me.btnUAcc24.Visible = False
        '
        'btnUGST23
        '
        Me.btnUGST23.BackColor = System.Drawing.Color.White
        Me.btnUGST23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST23.Location = New System.Drawing.Point(274, 2)
        Me.btnUGST23.Name = "btnUGST23"
        Me.btnUGST23.Size = New System.Drawing.Size(27, 20)
        Me.btnUGST23.TabIndex = 1016
        Me.btnUGST23.Text = "G23"
        Me.btnUGST23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST23.UseVisualStyleBackColor = False
        Me.btnUGST23.Visible = False
        '
        'btnUAcc23
        '
        Me.btnUAcc23.BackColor = System.Drawing.Color.White
        Me.btnUAcc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc23.Location = New System.Drawing.Point(244, 2)
        Me.btnUAcc23.Name = "btnUAcc23"
        Me.btnUAcc23.Size = New System.Drawing.Size(27, 20)
        Me.btnUAcc23.TabIndex = 1017
        Me.btnUAcc23.Text = "A23"
        Me.btnUAcc23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc23.UseVisualStyleBackColor = False
        Me.btnUAcc23.Visible = False
        '
        'btnUGST22
        '
        Me.btnUGST22.BackColor = System.Drawing.Color.White
        Me.btnUGST22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST22.Location = New System.Drawing.Point(217, 3)
        Me.btnUGST22.Name = "btnUGST22"
        Me.btnUGST22.Size = New System.Drawing.Size(27, 20)
        Me.btnUGST22.TabIndex = 1014
        Me.btnUGST22.Text = "G22"
        Me.btnUGST22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST22.UseVisualStyleBackColor = False
        Me.btnUGST22.Visible = False
        '
        'btnUGST24
        '
        Me.btnUGST24.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST24.Location = New System.Drawing.Point(346, 2)
        Me.btnUGST24.Name = "btnUGST24"
        Me.btnUGST24.Size = New System.Drawing.Size(44, 22)
        Me.btnUGST24.TabIndex = 1018
        Me.btnUGST24.Text = "UG24"
        Me.btnUGST24.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST24.UseVisualStyleBackColor = False
        Me.btnUGST24.Visible = False
        '
        'btnUAcc22
        '
        Me.btnUAcc22.BackColor = System.Drawing.Color.White
        Me.btnUAcc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc22.Location = New System.Drawing.Point(189, 3)
        Me.btnUAcc22.Name = "btnUAcc22"
        Me.btnUAcc22.Size = New System.Drawing.Size(27, 20)
        Me.btnUAcc22.TabIndex = 1015
        Me.btnUAcc22.Text = "A22"
        Me.btnUAcc22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc22.UseVisualStyleBackColor = False
        Me.btnUAcc22.Visible = False
        '
        'btnActPnl
        '
        Me.btnActPnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnActPnl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnActPnl.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnActPnl.FlatAppearance.BorderSize = 0
        Me.btnActPnl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActPnl.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActPnl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnActPnl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActPnl.ImageKey = "(none)"
        Me.btnActPnl.Location = New System.Drawing.Point(489, 1)
        Me.btnActPnl.Margin = New System.Windows.Forms.Padding(0)
        Me.btnActPnl.Name = "btnActPnl"
        Me.btnActPnl.Size = New System.Drawing.Size(21, 22)
        Me.btnActPnl.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MyStyle6
        Me.btnActPnl.TabIndex = 1016
        Me.btnActPnl.Text = "#"
        Me.btnActPnl.UseCompatibleTextRendering = True
        Me.btnActPnl.UseVisualStyleBackColor = False
        Me.btnActPnl.Visible = False
        '
        'BBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlPaySlip)
        Me.Controls.Add(Me.btnActPnl)
        Me.Controls.Add(Me.btnULed1)
        Me.Controls.Add(Me.lblUpdateGrid)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlCDet)
        Me.Controls.Add(Me.PnlAddDet)
        Me.Controls.Add(Me.pnlBRemark)
        Me.Controls.Add(Me.pnlClearance)
        Me.Controls.Add(Me.DgGTypeHelp)
        Me.Controls.Add(Me.DgPlaceHelp)
        Me.Controls.Add(Me.PnlTDet)
        Me.Controls.Add(Me.PnlMNew)
        Me.Controls.Add(Me.PnlViewRem)
        Me.Controls.Add(Me.PnlSlpPrint)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.pnlActButn)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "BBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlSlpPrint.ResumeLayout(False)
        Me.PnlSlpPrint.PerformLayout()
        Me.PnlCDet.ResumeLayout(False)
        Me.PnlCDet.PerformLayout()
        Me.PnlTDet.ResumeLayout(False)
        Me.PnlSType.ResumeLayout(False)
        Me.PnlSType.PerformLayout()
        Me.PnlODet.ResumeLayout(False)
        Me.PnlODet.PerformLayout()
        Me.PnlSDet.ResumeLayout(False)
        Me.PnlSDet.PerformLayout()
        Me.PnlPaySlip.ResumeLayout(False)
        Me.pnlPayType.ResumeLayout(False)
        Me.pnlPayType.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlRunkey.ResumeLayout(False)
        Me.pnlRunkey.PerformLayout()
        CType(Me.pT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInvoice.ResumeLayout(False)
        Me.pnlInvoice.PerformLayout()
        Me.pnlEntrMain.ResumeLayout(False)
        Me.pnlEntrMain.PerformLayout()
        Me.pnlDSCQ.ResumeLayout(False)
        Me.pnlDSCQ.PerformLayout()
        Me.PnlAddDet.ResumeLayout(False)
        Me.PnlAddDet.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlButtons.PerformLayout()
        Me.pnlClearance.ResumeLayout(False)
        Me.pnlClearance.PerformLayout()
        Me.pnlBRemark.ResumeLayout(False)
        Me.pnlBRemark.PerformLayout()
        Me.PnlMNew.ResumeLayout(False)
        Me.PnlMNew.PerformLayout()
        CType(Me.DgNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgPlaceHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgGTypeHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlViewRem.ResumeLayout(False)
        Me.PnlViewRem.PerformLayout()
        Me.pnlActButn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
