Imports System.Windows.Forms
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Class MDISAcc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDISAcc))
        Me.ToolStripButton8.Text = "ToolStripButton6"
        Me.ToolStripButton8.ToolTipText = "Cash Paid Entry"
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        Me.ToolStripButton7.ToolTipText = "Journal Voucher Entry"
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton9.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton9.Text = "ToolStripButton5"
        Me.ToolStripButton9.ToolTipText = "Daily Account Books"
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton10.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton10.Text = "ToolStripButton5"
        Me.ToolStripButton10.ToolTipText = "General Ledger (Alt+L)"
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton12.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton12.Text = "Purchase Invoice"
        Me.ToolStripButton12.ToolTipText = "Purchase Invoice"
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton13.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton13.Text = "Sales Invoice"
        Me.ToolStripButton13.ToolTipText = "Sales Invoice"
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton11.Text = "Final Accounts"
        Me.ToolStripButton11.ToolTipText = "Generate Final Account Statements" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Trading, P&L and Balance S" &
    "heet)"
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton15.Text = "Software Setup"
        Me.ToolStripButton15.ToolTipText = "Software Setup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setup for Default Account, Invoice forma" &
    "ts, Terms & Conditions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prompt for Addition and Dedu" &
    "ction in Invoice, Default Tax Rates etc."
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton17.Text = "Calculator"
        Me.ToolStripButton17.ToolTipText = "Calculator"
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton16.Text = "Secure Your Data"
        Me.ToolStripButton16.ToolTipText = "Secure Your Data"
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton18.Text = "TDS"
        Me.ToolStripButton18.ToolTipText = "TDS DETAIL (QUARTERLY BIFURCATION FOR TDS RETURN - EXCEL SHEET GENERATION)"
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton14.Text = "e-Mail Merge"
        Me.ToolStripButton14.ToolTipText = "e-Mail Manager"
        Me.HotkeyTool.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HotkeyTool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HotkeyTool.Image = CType(resources.GetObject("HotkeyTool.Image"), System.Drawing.Image)
        Me.HotkeyTool.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HotkeyTool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HotkeyTool.Name = "HotkeyTool"
        Me.HotkeyTool.Size = New System.Drawing.Size(23, 28)
        Me.HotkeyTool.Text = "ToolStripButton19"
        Me.HotkeyTool.ToolTipText = "Short Keys"
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.Label5.Size = New System.Drawing.Size(13, 465)
        Me.Label5.TabIndex = 391
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(560, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 18)
        Me.Label3.Size = New System.Drawing.Size(31, 53)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "VALRILIO"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        Me.pnlHotKey.BackColor = System.Drawing.Color.White
        Me.pnlHotKey.Controls.Add(Me.Label37)
        Me.pnlHotKey.Controls.Add(Me.Label38)
        Me.pnlHotKey.Controls.Add(Me.Label6)
        Me.pnlHotKey.Controls.Add(Me.Label25)
        Me.pnlHotKey.Controls.Add(Me.Label7)
        Me.pnlHotKey.Controls.Add(Me.Label8)
        Me.pnlHotKey.Controls.Add(Me.Label23)
        Me.pnlHotKey.Controls.Add(Me.Label9)
        Me.pnlHotKey.Controls.Add(Me.Label10)
        Me.pnlHotKey.Controls.Add(Me.Label21)
        Me.pnlHotKey.Controls.Add(Me.Label19)
        Me.pnlHotKey.Controls.Add(Me.Label17)
        Me.pnlHotKey.Controls.Add(Me.Label11)
        Me.pnlHotKey.Controls.Add(Me.Label24)
        Me.pnlHotKey.Controls.Add(Me.Label22)
        Me.pnlHotKey.Controls.Add(Me.Label20)
        Me.pnlHotKey.Controls.Add(Me.Label12)
        Me.pnlHotKey.Controls.Add(Me.Label18)
        Me.pnlHotKey.Controls.Add(Me.Label13)
        Me.pnlHotKey.Controls.Add(Me.Label15)
        Me.pnlHotKey.Controls.Add(Me.Label16)
        Me.pnlHotKey.Controls.Add(Me.Label14)
        Me.pnlHotKey.Location = New System.Drawing.Point(674, 36)
        Me.pnlHotKey.Name = "pnlHotKey"
        Me.pnlHotKey.Size = New System.Drawing.Size(125, 213)
        Me.pnlHotKey.TabIndex = 411
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label37.Location = New System.Drawing.Point(3, 189)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 14)
        Me.Label37.TabIndex = 411
        Me.Label37.Text = "Alt+W"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(39, 189)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 14)
        Me.Label38.TabIndex = 412
        Me.Label38.Text = "Note-Writer"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label6.Location = New System.Drawing.Point(3, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 14)
        Me.Label6.TabIndex = 390
        Me.Label6.Text = "Alt+G"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label25.Location = New System.Drawing.Point(3, 170)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 14)
        Me.Label25.TabIndex = 409
        Me.Label25.Text = "Alt+J"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label7.Location = New System.Drawing.Point(3, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 14)
        Me.Label7.TabIndex = 392
        Me.Label7.Text = "Alt+P"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label8.Location = New System.Drawing.Point(3, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 14)
        Me.Label8.TabIndex = 393
        Me.Label8.Text = "Alt+L"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label23.Location = New System.Drawing.Point(3, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 14)
        Me.Label23.TabIndex = 407
        Me.Label23.Text = "Alt+R"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label9.Location = New System.Drawing.Point(3, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 14)
        Me.Label9.TabIndex = 394
        Me.Label9.Text = "Alt+F2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label10.Location = New System.Drawing.Point(3, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 14)
        Me.Label10.TabIndex = 395
        Me.Label10.Text = "Alt+F3"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label21.Location = New System.Drawing.Point(2, 134)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 14)
        Me.Label21.TabIndex = 405
        Me.Label21.Text = "Alt+C"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label19.Location = New System.Drawing.Point(3, 116)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 14)
        Me.Label19.TabIndex = 403
        Me.Label19.Text = "Alt+S"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.RosyBrown
        Me.Label17.Location = New System.Drawing.Point(3, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 14)
        Me.Label17.TabIndex = 401
        Me.Label17.Text = "Alt+B"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(39, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 14)
        Me.Label11.TabIndex = 396
        Me.Label11.Text = "Goods Master"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.Location = New System.Drawing.Point(39, 170)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 14)
        Me.Label24.TabIndex = 410
        Me.Label24.Text = "Journal Voucher"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(39, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 14)
        Me.Label22.TabIndex = 408
        Me.Label22.Text = "Cash Received"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(38, 134)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 14)
        Me.Label20.TabIndex = 406
        Me.Label20.Text = "Cash Paid"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(39, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 14)
        Me.Label12.TabIndex = 397
        Me.Label12.Text = "Party A/c"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(39, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 14)
        Me.Label18.TabIndex = 404
        Me.Label18.Text = "Pay-in-slip"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(39, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 14)
        Me.Label13.TabIndex = 398
        Me.Label13.Text = "Party Ledger"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(39, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 14)
        Me.Label15.TabIndex = 399
        Me.Label15.Text = "Sales"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(39, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 14)
        Me.Label16.TabIndex = 402
        Me.Label16.Text = "Cheque book"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(39, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 14)
        Me.Label14.TabIndex = 400
        Me.Label14.Text = "Purchase"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGSTCalc.AutoSize = True
        Me.btnGSTCalc.BackColor = System.Drawing.Color.White
        Me.btnGSTCalc.FlatAppearance.BorderSize = 0
        Me.btnGSTCalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGSTCalc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGSTCalc.Location = New System.Drawing.Point(690, 257)
        Me.btnGSTCalc.Name = "btnGSTCalc"
        Me.btnGSTCalc.Size = New System.Drawing.Size(92, 24)
        Me.btnGSTCalc.TabIndex = 599
        Me.btnGSTCalc.TabStop = False
        Me.btnGSTCalc.Text = "GST Calculator"
        Me.btnGSTCalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGSTCalc.UseCompatibleTextRendering = True
        Me.btnGSTCalc.UseVisualStyleBackColor = False
        Me.lblVersion.BackColor = System.Drawing.Color.White
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblVersion.Location = New System.Drawing.Point(120, 456)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(164, 24)
        Me.lblVersion.TabIndex = 389
        Me.lblVersion.Text = "Customer Support Numbers"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVersion.Visible = False
        Me.PnlPSCashCr.BackColor = System.Drawing.Color.White
        Me.PnlPSCashCr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPSCashCr.Controls.Add(Me.lblTotJCr)
        Me.PnlPSCashCr.Controls.Add(Me.lblTotJCash)
        Me.PnlPSCashCr.Controls.Add(Me.LblTotSCr)
        Me.PnlPSCashCr.Controls.Add(Me.LblTotSCash)
        Me.PnlPSCashCr.Controls.Add(Me.LblTotPCr)
        Me.PnlPSCashCr.Controls.Add(Me.LblTotPCash)
        Me.PnlPSCashCr.Controls.Add(Me.Label39)
        Me.PnlPSCashCr.Controls.Add(Me.Label40)
        Me.PnlPSCashCr.Location = New System.Drawing.Point(505, 63)
        Me.PnlPSCashCr.Name = "PnlPSCashCr"
        Me.PnlPSCashCr.Size = New System.Drawing.Size(205, 89)
        Me.PnlPSCashCr.TabIndex = 594
        Me.PnlPSCashCr.Visible = False
        Me.lblTotJCr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotJCr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotJCr.ForeColor = System.Drawing.Color.Black
        Me.lblTotJCr.Location = New System.Drawing.Point(103, 65)
        Me.lblTotJCr.Name = "lblTotJCr"
        Me.lblTotJCr.Size = New System.Drawing.Size(95, 17)
        Me.lblTotJCr.TabIndex = 50
        Me.lblTotJCr.Text = "0"
        Me.lblTotJCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotJCash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotJCash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotJCash.ForeColor = System.Drawing.Color.Black
        Me.lblTotJCash.Location = New System.Drawing.Point(5, 65)
        Me.lblTotJCash.Name = "lblTotJCash"
        Me.lblTotJCash.Size = New System.Drawing.Size(92, 17)
        Me.lblTotJCash.TabIndex = 49
        Me.lblTotJCash.Text = "0"
        Me.lblTotJCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotSCr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotSCr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotSCr.ForeColor = System.Drawing.Color.Black
        Me.LblTotSCr.Location = New System.Drawing.Point(103, 44)
        Me.LblTotSCr.Name = "LblTotSCr"
        Me.LblTotSCr.Size = New System.Drawing.Size(95, 17)
        Me.LblTotSCr.TabIndex = 48
        Me.LblTotSCr.Text = "0"
        Me.LblTotSCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotSCash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotSCash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotSCash.ForeColor = System.Drawing.Color.Black
        Me.LblTotSCash.Location = New System.Drawing.Point(5, 44)
        Me.LblTotSCash.Name = "LblTotSCash"
        Me.LblTotSCash.Size = New System.Drawing.Size(92, 17)
        Me.LblTotSCash.TabIndex = 47
        Me.LblTotSCash.Text = "0"
        Me.LblTotSCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotPCr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotPCr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotPCr.ForeColor = System.Drawing.Color.Black
        Me.LblTotPCr.Location = New System.Drawing.Point(103, 23)
        Me.LblTotPCr.Name = "LblTotPCr"
        Me.LblTotPCr.Size = New System.Drawing.Size(95, 17)
        Me.LblTotPCr.TabIndex = 46
        Me.LblTotPCr.Text = "0"
        Me.LblTotPCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTotPCash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotPCash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotPCash.ForeColor = System.Drawing.Color.Black
        Me.LblTotPCash.Location = New System.Drawing.Point(5, 23)
        Me.LblTotPCash.Name = "LblTotPCash"
        Me.LblTotPCash.Size = New System.Drawing.Size(92, 17)
        Me.LblTotPCash.TabIndex = 45
        Me.LblTotPCash.Text = "0"
        Me.LblTotPCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(132, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 15)
        Me.Label39.TabIndex = 43
        Me.Label39.Text = "Credit"
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DimGray
        Me.Label40.Location = New System.Drawing.Point(42, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(37, 15)
        Me.Label40.TabIndex = 41
        Me.Label40.Text = "Cash"
        Me.PnlChangeY.Controls.Add(Me.Label35)
        Me.PnlChangeY.Controls.Add(Me.Label36)
        Me.PnlChangeY.Controls.Add(Me.btn_exit)
        Me.PnlChangeY.Controls.Add(Me.LblTitle)
        Me.PnlChangeY.Controls.Add(Me.BtnMChange)
        Me.PnlChangeY.Controls.Add(Me.Label32)
        Me.PnlChangeY.Controls.Add(Me.cboCurrYear)
        Me.PnlChangeY.Location = New System.Drawing.Point(-1, 58)
        Me.PnlChangeY.Name = "PnlChangeY"
        Me.PnlChangeY.Size = New System.Drawing.Size(800, 516)
        Me.PnlChangeY.TabIndex = 419
        Me.PnlChangeY.Visible = False
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(2, 491)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(798, 16)
        Me.Label35.TabIndex = 391
        Me.Label35.Text = "Customer support @ 000-55500100 (Multi-Line), 000-55500200 (Multi-Line)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label36.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label36.Location = New System.Drawing.Point(0, 368)
        Me.Label36.Name = "Label36"
        Me.Label36.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.Label36.Size = New System.Drawing.Size(800, 148)
        Me.Label36.TabIndex = 390
        Me.Label36.Text = "VALRILIO"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(766, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Circle
        Me.btn_exit.TabIndex = 101
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Maroon
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 35)
        Me.LblTitle.TabIndex = 97
        Me.LblTitle.Text = "CHANGE FINANCIAL YEAR"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnMChange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMChange.Location = New System.Drawing.Point(332, 184)
        Me.BtnMChange.Name = "BtnMChange"
        Me.BtnMChange.Size = New System.Drawing.Size(135, 72)
        Me.BtnMChange.TabIndex = 63
        Me.BtnMChange.Text = "Change to selected Financial year"
        Me.BtnMChange.UseVisualStyleBackColor = True
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(357, 118)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 15)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Financial Year"
        Me.cboCurrYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrYear.FormattingEnabled = True
        Me.cboCurrYear.Items.AddRange(New Object() {"2016 - 2017", "2017 - 2018", "2018 - 2019"})
        Me.cboCurrYear.Location = New System.Drawing.Point(347, 136)
        Me.cboCurrYear.Name = "cboCurrYear"
        Me.cboCurrYear.Size = New System.Drawing.Size(104, 24)
        Me.cboCurrYear.TabIndex = 6
        Me.SALESMSMEDUEREGISTERToolStripMenuItem.Name = "SALESMSMEDUEREGISTERToolStripMenuItem"
        Me.SALESMSMEDUEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.SALESMSMEDUEREGISTERToolStripMenuItem.Text = "SALES - MSME DUE REGISTER"
        Me.PURCHASEMSMEDUEREGISTERToolStripMenuItem.Name = "PURCHASEMSMEDUEREGISTERToolStripMenuItem"
        Me.PURCHASEMSMEDUEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PURCHASEMSMEDUEREGISTERToolStripMenuItem.Text = "PURCHASE MSME DUE REGISTER"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(798, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.PnlButtons)
        Me.Controls.Add(Me.PnlChangeY)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "MDISAcc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlButtons.PerformLayout()
        Me.pnlQuickEntry.ResumeLayout(False)
        Me.pnlQuickEntry.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.PnlGSTSummary.ResumeLayout(False)
        Me.PnlGSTSummary.PerformLayout()
        Me.PnlGSDet.ResumeLayout(False)
        Me.PnlGSDet.PerformLayout()
        CType(Me.DgGSDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlBankCashSumm.ResumeLayout(False)
        Me.pnlBCSummary.ResumeLayout(False)
        Me.pnlBCSummary.PerformLayout()
        Me.pnlBCDet.ResumeLayout(False)
        CType(Me.DgBCDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tMenu.ResumeLayout(False)
        Me.tMenu.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlDetail.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlHotKey.ResumeLayout(False)
        Me.pnlHotKey.PerformLayout()
        Me.PnlPSCashCr.ResumeLayout(False)
        Me.PnlPSCashCr.PerformLayout()
        Me.PnlChangeY.ResumeLayout(False)
        Me.PnlChangeY.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
