Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EBILLEntry))
        Me.dgBGrid.AllowUserToAddRows = False
        Me.dgBGrid.AllowUserToDeleteRows = False
        Me.dgBGrid.AllowUserToResizeRows = False
        Me.dgBGrid.BackgroundColor = System.Drawing.Color.Azure
        Me.dgBGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgBGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgBGrid.EnableHeadersVisualStyles = False
        Me.dgBGrid.Location = New System.Drawing.Point(26, 8)
        Me.dgBGrid.MultiSelect = False
        Me.dgBGrid.Name = "dgBGrid"
        Me.dgBGrid.ReadOnly = True
        Me.dgBGrid.RowHeadersVisible = False
        Me.dgBGrid.Size = New System.Drawing.Size(717, 113)
        Me.dgBGrid.TabIndex = 23
        Me.dgBGrid.TabStop = False
        '
        'btnBRemove
        '
        Me.btnBRemove.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnBRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBRemove.Image = CType(resources.GetObject("btnBRemove.Image"), System.Drawing.Image)
        Me.btnBRemove.Location = New System.Drawing.Point(656, 125)
        Me.btnBRemove.Name = "btnBRemove"
        Me.btnBRemove.Size = New System.Drawing.Size(85, 40)
        Me.btnBRemove.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Vista
        Me.btnBRemove.TabIndex = 26
        Me.btnBRemove.TabStop = False
        Me.btnBRemove.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnBRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBRemove.UseVisualStyleBackColor = False
        '
        'pnlCancelEWB
        '
        Me.pnlCancelEWB.BackColor = System.Drawing.Color.White
        Me.pnlCancelEWB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCancelEWB.Controls.Add(Me.btnCancelBack)
        Me.pnlCancelEWB.Controls.Add(Me.Label49)
        Me.pnlCancelEWB.Controls.Add(Me.btnCancelProceed)
        Me.pnlCancelEWB.Controls.Add(Me.Label47)
        Me.pnlCancelEWB.Controls.Add(Me.txtCRemark)
        Me.pnlCancelEWB.Controls.Add(Me.cmbCReason)
        Me.pnlCancelEWB.Controls.Add(Me.Label48)
        Me.pnlCancelEWB.Controls.Add(Me.MyButton1)
        Me.pnlCancelEWB.Controls.Add(Me.MyButton2)
        Me.pnlCancelEWB.Location = New System.Drawing.Point(117, 158)
        Me.pnlCancelEWB.Name = "pnlCancelEWB"
        Me.pnlCancelEWB.Size = New System.Drawing.Size(547, 235)
        Me.pnlCancelEWB.TabIndex = 862
        Me.pnlCancelEWB.Visible = False
        '
        'btnCancelBack
        '
        Me.btnCancelBack.BackColor = System.Drawing.Color.Bisque
        Me.btnCancelBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelBack.FlatAppearance.BorderSize = 0
        Me.btnCancelBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelBack.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelBack.ForeColor = System.Drawing.Color.Red
        Me.btnCancelBack.Location = New System.Drawing.Point(515, 1)
        Me.btnCancelBack.Name = "btnCancelBack"
        Me.btnCancelBack.Size = New System.Drawing.Size(25, 22)
        Me.btnCancelBack.TabIndex = 769
        Me.btnCancelBack.TabStop = False
        Me.btnCancelBack.Text = "X"
        Me.btnCancelBack.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Bisque
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label49.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Maroon
        Me.Label49.Location = New System.Drawing.Point(0, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(545, 25)
        Me.Label49.TabIndex = 768
        Me.Label49.Text = "CANCEL E-WAY BILL DETAILS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancelProceed
        '
        Me.btnCancelProceed.BackColor = System.Drawing.Color.White
        Me.btnCancelProceed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelProceed.Image = CType(resources.GetObject("btnCancelProceed.Image"), System.Drawing.Image)
        Me.btnCancelProceed.Location = New System.Drawing.Point(410, 171)
        Me.btnCancelProceed.Name = "btnCancelProceed"
        Me.btnCancelProceed.Size = New System.Drawing.Size(103, 38)
        Me.btnCancelProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Vista
        Me.btnCancelProceed.TabIndex = 766
        Me.btnCancelProceed.Text = "Cancel E-Way Bill"
        Me.btnCancelProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCancelProceed.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(42, 71)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(57, 14)
        Me.Label47.TabIndex = 566
        Me.Label47.Text = "REMARKS"
        '
        'txtCRemark
        '
        Me.txtCRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCRemark.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCRemark.AllowHelp = False
        Me.txtCRemark.AllowsNegative = False
        Me.txtCRemark.AllowsSpaces = True
        Me.txtCRemark.AllowType = False
        Me.txtCRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCRemark.BackColor = System.Drawing.Color.White
        Me.txtCRemark.CharCase = True
        Me.txtCRemark.conStr = Nothing
        Me.txtCRemark.DecimalsPlaces = CType(0, Short)
        Me.txtCRemark.EnableHelpButton = False
        Me.txtCRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRemark.ForeColor = System.Drawing.Color.Black
        Me.txtCRemark.HasParentCntrl = True
        Me.txtCRemark.HelpFieldName = ""
        Me.txtCRemark.HelpImage = Nothing
        Me.txtCRemark.HelpKeyField = ""
        Me.txtCRemark.InActiveBackColor = System.Drawing.Color.White
        Me.txtCRemark.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCRemark.Location = New System.Drawing.Point(45, 87)
        Me.txtCRemark.MaxValue = 999999999999999.0R
        Me.txtCRemark.MinValue = 0R
        Me.txtCRemark.Multiline = True
        Me.txtCRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Name
        Me.txtCRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtCRemark.Name = "txtCRemark"
        Me.txtCRemark.OpenHelpUp = False
        Me.txtCRemark.PinCode = False
        Me.txtCRemark.Size = New System.Drawing.Size(468, 77)
        Me.txtCRemark.TabIndex = 2
        Me.txtCRemark.TableName = ""
        '
        'cmbCReason
        '
        Me.cmbCReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCReason.FormattingEnabled = True
        Me.cmbCReason.Items.AddRange(New Object() {"Select", "Duplicate", "Order Cancelled", "Data Entry mistake", "Others"})
        Me.cmbCReason.Location = New System.Drawing.Point(197, 38)
        Me.cmbCReason.Name = "cmbCReason"
        Me.cmbCReason.Size = New System.Drawing.Size(161, 22)
        Me.cmbCReason.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Maroon
        Me.Label48.Location = New System.Drawing.Point(42, 42)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(148, 14)
        Me.Label48.TabIndex = 505
        Me.Label48.Text = "REASON FOR CANCELATION"
        '
        'MyButton1
        '
        Me.MyButton1.BackColor = System.Drawing.Color.White
        Me.MyButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyButton1.Image = CType(resources.GetObject("MyButton1.Image"), System.Drawing.Image)
        Me.MyButton1.Location = New System.Drawing.Point(-70, 5)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(70, 43)
        Me.MyButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Vista
        Me.MyButton1.TabIndex = 32
        Me.MyButton1.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.MyButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MyButton1.UseVisualStyleBackColor = False
        '
        'MyButton2
        '
        Me.MyButton2.BackColor = System.Drawing.Color.Ivory
        Me.MyButton2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyButton2.Image = Global.My.Resources.Resources.SAVE_1
        Me.MyButton2.Location = New System.Drawing.Point(-88, 3)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(86, 43)
        Me.MyButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Vista
        Me.MyButton2.TabIndex = 31
        Me.MyButton2.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.MyButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MyButton2.UseVisualStyleBackColor = False
        '
        'EBILLEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(780, 497)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnMini)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.pnlCancelEWB)
        Me.Controls.Add(Me.pnlPartB)
        Me.Controls.Add(Me.pnlMGrid)
        Me.Controls.Add(Me.pnlPartBEntry)
        Me.Controls.Add(Me.pnlMEntry)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EBILLEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlMGrid.ResumeLayout(False)
        Me.pnlMGrid.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgMGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMEntry.ResumeLayout(False)
        Me.pnlMEntry.PerformLayout()
        Me.pnlPartyDet.ResumeLayout(False)
        Me.pnlConsigAddress.ResumeLayout(False)
        Me.pnlConsigAddress.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlCGrid.ResumeLayout(False)
        Me.pnlCGrid.PerformLayout()
        CType(Me.dgItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTotal.ResumeLayout(False)
        Me.PnlTotal.PerformLayout()
        Me.PnlCEntry.ResumeLayout(False)
        Me.PnlCEntry.PerformLayout()
        Me.pnlTaxcal.ResumeLayout(False)
        Me.pnlTaxcal.PerformLayout()
        Me.PnlAmt.ResumeLayout(False)
        Me.PnlAmt.PerformLayout()
        Me.PnlType.ResumeLayout(False)
        Me.PnlType.PerformLayout()
        Me.pnlPartBEntry.ResumeLayout(False)
        Me.pnlPartBEntry.PerformLayout()
        Me.pnlBStatus.ResumeLayout(False)
        Me.pnlBStatus.PerformLayout()
        Me.pnlBEntry.ResumeLayout(False)
        Me.pnlBEntry.PerformLayout()
        Me.pnlVehicleType.ResumeLayout(False)
        Me.pnlVehicleType.PerformLayout()
        Me.pnlPartB.ResumeLayout(False)
        Me.pnlBGrid.ResumeLayout(False)
        Me.pnlBGrid.PerformLayout()
        CType(Me.dgBGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCancelEWB.ResumeLayout(False)
        Me.pnlCancelEWB.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
