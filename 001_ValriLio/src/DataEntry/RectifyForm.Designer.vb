Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RectifyForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblOpt = New System.Windows.Forms.Label()
        Me.ChkGSetup = New System.Windows.Forms.CheckBox()
        Me.ChkClgoods = New System.Windows.Forms.CheckBox()
        Me.chkClBalance = New System.Windows.Forms.CheckBox()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnRectify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdAverage = New System.Windows.Forms.RadioButton()
        Me.RdLowest = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RdHighest = New System.Windows.Forms.RadioButton()
        Me.RdLatest = New System.Windows.Forms.RadioButton()
        Me.RdMaster = New System.Windows.Forms.RadioButton()
        Me.PnlPurcPrice = New System.Windows.Forms.Panel()
        Me.ChkGdLotDet = New System.Windows.Forms.CheckBox()
        Me.ChkGdBatchDet = New System.Windows.Forms.CheckBox()
        Me.PnlPurcPrice.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(203, 486)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(590, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 107
        Me.ProgressBar1.Visible = False
        '
        'LblOpt
        '
        Me.LblOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblOpt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOpt.Location = New System.Drawing.Point(4, 486)
        Me.LblOpt.Name = "LblOpt"
        Me.LblOpt.Size = New System.Drawing.Size(196, 23)
        Me.LblOpt.TabIndex = 106
        Me.LblOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblOpt.Visible = False
        '
        'ChkGSetup
        '
        Me.ChkGSetup.AutoSize = True
        Me.ChkGSetup.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSetup.Location = New System.Drawing.Point(179, 99)
        Me.ChkGSetup.Name = "ChkGSetup"
        Me.ChkGSetup.Size = New System.Drawing.Size(85, 19)
        Me.ChkGSetup.TabIndex = 1
        Me.ChkGSetup.Text = "Goods Lot"
        Me.ChkGSetup.UseVisualStyleBackColor = True
        '
        'ChkClgoods
        '
        Me.ChkClgoods.AutoSize = True
        Me.ChkClgoods.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkClgoods.Location = New System.Drawing.Point(179, 177)
        Me.ChkClgoods.Name = "ChkClgoods"
        Me.ChkClgoods.Size = New System.Drawing.Size(152, 19)
        Me.ChkClgoods.TabIndex = 3
        Me.ChkClgoods.Text = "Inv. Balance Correction"
        Me.ChkClgoods.UseVisualStyleBackColor = True
        '
        'chkClBalance
        '
        Me.chkClBalance.AutoSize = True
        Me.chkClBalance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClBalance.Location = New System.Drawing.Point(179, 137)
        Me.chkClBalance.Name = "chkClBalance"
        Me.chkClBalance.Size = New System.Drawing.Size(189, 19)
        Me.chkClBalance.TabIndex = 2
        Me.chkClBalance.Text = "Cl.Goods Balance Correction"
        Me.chkClBalance.UseVisualStyleBackColor = True
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.Red
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.White
        Me.btn_exit.Location = New System.Drawing.Point(756, 15)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skin5
        Me.btn_exit.TabIndex = 109
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 56)
        Me.LblTitle.TabIndex = 104
        Me.LblTitle.Text = "Purchase Price Correction Tool"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnRectify
        '
        Me.BtnRectify.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRectify.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnRectify.FlatAppearance.BorderSize = 2
        Me.BtnRectify.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRectify.ForeColor = System.Drawing.Color.Maroon
        Me.BtnRectify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRectify.ImageKey = "Icon.jpg"
        Me.BtnRectify.Location = New System.Drawing.Point(324, 335)
        Me.BtnRectify.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRectify.Name = "BtnRectify"
        Me.BtnRectify.Size = New System.Drawing.Size(147, 81)
        Me.BtnRectify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skin5
        Me.BtnRectify.TabIndex = 108
        Me.BtnRectify.Text = "Rectify"
        Me.BtnRectify.UseVisualStyleBackColor = False
        '
        'RdAverage
        '
        Me.RdAverage.AutoSize = True
        Me.RdAverage.Checked = True
        Me.RdAverage.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAverage.Location = New System.Drawing.Point(13, 29)
        Me.RdAverage.Name = "RdAverage"
        Me.RdAverage.Size = New System.Drawing.Size(69, 19)
        Me.RdAverage.TabIndex = 1
        Me.RdAverage.TabStop = True
        Me.RdAverage.Text = "Average"
        Me.RdAverage.UseVisualStyleBackColor = True
        '
        'RdLowest
        '
        Me.RdLowest.AutoSize = True
        Me.RdLowest.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLowest.Location = New System.Drawing.Point(88, 29)
        Me.RdLowest.Name = "RdLowest"
        Me.RdLowest.Size = New System.Drawing.Size(65, 19)
        Me.RdLowest.TabIndex = 2
        Me.RdLowest.Text = "Lowest"
        Me.RdLowest.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 15)
        Me.Label1.TabIndex = 292
        Me.Label1.Text = "Based on Purchase Price"
        '
        'RdHighest
        '
        Me.RdHighest.AutoSize = True
        Me.RdHighest.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdHighest.Location = New System.Drawing.Point(159, 29)
        Me.RdHighest.Name = "RdHighest"
        Me.RdHighest.Size = New System.Drawing.Size(68, 19)
        Me.RdHighest.TabIndex = 3
        Me.RdHighest.Text = "Highest"
        Me.RdHighest.UseVisualStyleBackColor = True
        '
        'RdLatest
        '
        Me.RdLatest.AutoSize = True
        Me.RdLatest.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLatest.Location = New System.Drawing.Point(13, 54)
        Me.RdLatest.Name = "RdLatest"
        Me.RdLatest.Size = New System.Drawing.Size(59, 19)
        Me.RdLatest.TabIndex = 4
        Me.RdLatest.Text = "Latest"
        Me.RdLatest.UseVisualStyleBackColor = True
        '
        'RdMaster
        '
        Me.RdMaster.AutoSize = True
        Me.RdMaster.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMaster.Location = New System.Drawing.Point(88, 54)
        Me.RdMaster.Name = "RdMaster"
        Me.RdMaster.Size = New System.Drawing.Size(62, 19)
        Me.RdMaster.TabIndex = 5
        Me.RdMaster.Text = "Master"
        Me.RdMaster.UseVisualStyleBackColor = True
        '
        'PnlPurcPrice
        '
        Me.PnlPurcPrice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPurcPrice.Controls.Add(Me.RdMaster)
        Me.PnlPurcPrice.Controls.Add(Me.RdLatest)
        Me.PnlPurcPrice.Controls.Add(Me.RdHighest)
        Me.PnlPurcPrice.Controls.Add(Me.Label1)
        Me.PnlPurcPrice.Controls.Add(Me.RdLowest)
        Me.PnlPurcPrice.Controls.Add(Me.RdAverage)
        Me.PnlPurcPrice.Location = New System.Drawing.Point(373, 177)
        Me.PnlPurcPrice.Name = "PnlPurcPrice"
        Me.PnlPurcPrice.Size = New System.Drawing.Size(241, 80)
        Me.PnlPurcPrice.TabIndex = 5
        Me.PnlPurcPrice.Visible = False
        '
        'ChkGdLotDet
        '
        Me.ChkGdLotDet.AutoSize = True
        Me.ChkGdLotDet.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGdLotDet.Location = New System.Drawing.Point(203, 208)
        Me.ChkGdLotDet.Name = "ChkGdLotDet"
        Me.ChkGdLotDet.Size = New System.Drawing.Size(151, 19)
        Me.ChkGdLotDet.TabIndex = 110
        Me.ChkGdLotDet.Text = "Goods Batchwise Rate"
        Me.ChkGdLotDet.UseVisualStyleBackColor = True
        Me.ChkGdLotDet.Visible = False
        '
        'ChkGdBatchDet
        '
        Me.ChkGdBatchDet.AutoSize = True
        Me.ChkGdBatchDet.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGdBatchDet.Location = New System.Drawing.Point(203, 236)
        Me.ChkGdBatchDet.Name = "ChkGdBatchDet"
        Me.ChkGdBatchDet.Size = New System.Drawing.Size(165, 19)
        Me.ChkGdBatchDet.TabIndex = 111
        Me.ChkGdBatchDet.Text = "Goods Set-Up Wise Rate"
        Me.ChkGdBatchDet.UseVisualStyleBackColor = True
        Me.ChkGdBatchDet.Visible = False
        '
        'RectifyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ChkGdBatchDet)
        Me.Controls.Add(Me.ChkGdLotDet)
        Me.Controls.Add(Me.PnlPurcPrice)
        Me.Controls.Add(Me.ChkGSetup)
        Me.Controls.Add(Me.BtnRectify)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ChkClgoods)
        Me.Controls.Add(Me.LblOpt)
        Me.Controls.Add(Me.chkClBalance)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RectifyForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlPurcPrice.ResumeLayout(False)
        Me.PnlPurcPrice.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LblOpt As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnRectify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkClgoods As System.Windows.Forms.CheckBox
    Friend WithEvents chkClBalance As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGSetup As System.Windows.Forms.CheckBox
    Friend WithEvents PnlPurcPrice As System.Windows.Forms.Panel
    Friend WithEvents RdMaster As System.Windows.Forms.RadioButton
    Friend WithEvents RdLatest As System.Windows.Forms.RadioButton
    Friend WithEvents RdHighest As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RdLowest As System.Windows.Forms.RadioButton
    Friend WithEvents RdAverage As System.Windows.Forms.RadioButton
    Friend WithEvents ChkGdLotDet As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGdBatchDet As System.Windows.Forms.CheckBox
End Class
End Namespace
