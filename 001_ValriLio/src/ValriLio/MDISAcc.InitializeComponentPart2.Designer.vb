Namespace ValriLio
Partial Class MDISAcc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDISAcc))
        Me.NoteWriterToolStripMenuItem.ShortcutKeyDisplayString = "Alt+W"
        Me.NoteWriterToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.NoteWriterToolStripMenuItem.Text = "Note-Writer"
        '
        'tStripFYear
        '
        Me.tStripFYear.AutoSize = False
        Me.tStripFYear.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tStripFYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tStripFYear.ForeColor = System.Drawing.Color.Maroon
        Me.tStripFYear.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.tStripFYear.Name = "tStripFYear"
        Me.tStripFYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tStripFYear.Size = New System.Drawing.Size(115, 24)
        Me.tStripFYear.Text = "Fin. Year"
        '
        'tstripDTtime
        '
        Me.tstripDTtime.AutoSize = False
        Me.tstripDTtime.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tstripDTtime.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.tstripDTtime.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstripDTtime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstripDTtime.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.tstripDTtime.MergeIndex = 0
        Me.tstripDTtime.Name = "tstripDTtime"
        Me.tstripDTtime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tstripDTtime.Size = New System.Drawing.Size(130, 24)
        Me.tstripDTtime.Text = "date Time"
        '
        'StripMin
        '
        Me.StripMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.StripMin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StripMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StripMin.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StripMin.ForeColor = System.Drawing.Color.Red
        Me.StripMin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StripMin.Margin = New System.Windows.Forms.Padding(0)
        Me.StripMin.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.StripMin.Name = "StripMin"
        Me.StripMin.Size = New System.Drawing.Size(26, 25)
        Me.StripMin.Text = "--"
        Me.StripMin.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.StripMin.ToolTipText = "Minimise"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'BtnOpnFld
        '
        Me.BtnOpnFld.BackColor = System.Drawing.Color.Azure
        Me.BtnOpnFld.FlatAppearance.BorderSize = 0
        Me.BtnOpnFld.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOpnFld.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpnFld.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOpnFld.Location = New System.Drawing.Point(772, 36)
        Me.BtnOpnFld.Name = "BtnOpnFld"
        Me.BtnOpnFld.Size = New System.Drawing.Size(24, 20)
        Me.BtnOpnFld.TabIndex = 388
        Me.BtnOpnFld.TabStop = False
        Me.BtnOpnFld.Text = "99"
        Me.BtnOpnFld.UseCompatibleTextRendering = True
        Me.BtnOpnFld.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Azure
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(449, 37)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(203, 16)
        Me.lblStatus.TabIndex = 36
        Me.lblStatus.Text = "(Govt.)"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDmobil
        '
        Me.lblDmobil.BackColor = System.Drawing.Color.Azure
        Me.lblDmobil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDmobil.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDmobil.Location = New System.Drawing.Point(658, 37)
        Me.lblDmobil.Name = "lblDmobil"
        Me.lblDmobil.Size = New System.Drawing.Size(106, 16)
        Me.lblDmobil.TabIndex = 35
        Me.lblDmobil.Text = "M: 12345678901 "
        Me.lblDmobil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDtan
        '
        Me.lblDtan.BackColor = System.Drawing.Color.Azure
        Me.lblDtan.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtan.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDtan.Location = New System.Drawing.Point(130, 38)
        Me.lblDtan.Name = "lblDtan"
        Me.lblDtan.Size = New System.Drawing.Size(118, 14)
        Me.lblDtan.TabIndex = 34
        Me.lblDtan.Text = "TAN : AAAA00000A"
        Me.lblDtan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDpan
        '
        Me.lblDpan.BackColor = System.Drawing.Color.Azure
        Me.lblDpan.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDpan.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDpan.Location = New System.Drawing.Point(5, 38)
        Me.lblDpan.Name = "lblDpan"
        Me.lblDpan.Size = New System.Drawing.Size(118, 15)
        Me.lblDpan.TabIndex = 32
        Me.lblDpan.Text = "PAN : AAAAA0000A"
        Me.lblDpan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDedrNm
        '
        Me.lblDedrNm.BackColor = System.Drawing.Color.White
        Me.lblDedrNm.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDedrNm.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedrNm.ForeColor = System.Drawing.Color.Blue
        Me.lblDedrNm.Location = New System.Drawing.Point(0, 0)
        Me.lblDedrNm.Name = "lblDedrNm"
        Me.lblDedrNm.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblDedrNm.Size = New System.Drawing.Size(799, 34)
        Me.lblDedrNm.TabIndex = 30
        Me.lblDedrNm.Text = "COMPANY NAME"
        Me.lblDedrNm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(656, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 35)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "VALRILIO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.LightCyan
        Me.pnlMain.Controls.Add(Me.lblGSTIn)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.lblDedrNm)
        Me.pnlMain.Controls.Add(Me.BtnOpnFld)
        Me.pnlMain.Controls.Add(Me.lblDmobil)
        Me.pnlMain.Controls.Add(Me.lblDpan)
        Me.pnlMain.Controls.Add(Me.lblDtan)
        Me.pnlMain.Controls.Add(Me.lblStatus)
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(799, 57)
        Me.pnlMain.TabIndex = 28
        '
        'lblGSTIn
        '
        Me.lblGSTIn.BackColor = System.Drawing.Color.Azure
        Me.lblGSTIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTIn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblGSTIn.Location = New System.Drawing.Point(254, 38)
        Me.lblGSTIn.Name = "lblGSTIn"
        Me.lblGSTIn.Size = New System.Drawing.Size(188, 14)
        Me.lblGSTIn.TabIndex = 389
        Me.lblGSTIn.Text = "GSTIN : 24AAAA00000A15Z1"
        Me.lblGSTIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Font = New System.Drawing.Font("Corbel", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 35)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "MELLAVEL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolstripMasters, Me.ExitToolStripButton1, Me.MinimizeToolStripButton2, Me.toolstripTransactions, Me.ToolStripGST, Me.GREPORTToolStripDropDownButton1, Me.GRETURNToolstrip, Me.toolstripAnnualState, Me.ToolStripAnalysis, Me.IMPORTSToolStripButton1, Me.toolstripTools, Me.ToolStripOnline, Me.toolstripMaintenance})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(1, 57)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(796, 26)
        Me.ToolStrip2.TabIndex = 34
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'toolstripMasters
        '
        Me.toolstripMasters.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolstripMasters.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LedgerAccounToolStripMenuItem, Me.SCHEDULESToolStripMenuItem, Me.OPENINGBALANCEToolStripMenuItem, Me.ToolStripMenuItem1, Me.GOODSMASTERToolStripMenuItem, Me.GOODSGROUPMASTERToolStripMenuItem, Me.GOODSFORMULAMASTERToolStripMenuItem, Me.GOODSITEMSToolStripMenuItem, Me.ToolStripMenuItem24, Me.BANKToolStripMenuItem, Me.CUSTOMERToolStripMenuItem, Me.SUPPLIERToolStripMenuItem, Me.AGENTToolStripMenuItem, Me.PARTNERToolStripMenuItem, Me.TRANSPORTERToolStripMenuItem, Me.EMPLOYEEToolStripMenuItem, Me.EXPENSEToolStripMenuItem, Me.INCOMEToolStripMenuItem, Me.FIXEDASSETToolStripMenuItem, Me.ToolStripMenuItem2, Me.GSTSETUPLEDGERACToolStripMenuItem, Me.LEDGERACSCHEDULEToolStripMenuItem, Me.ToolStripMenuItem25, Me.STOCKFORMALAToolStripMenuItem, Me.PARTYWISEGOODSToolStripMenuItem, Me.CHEQUESETUPToolStripMenuItem, Me.EXIToolStripMenuItem})
        Me.toolstripMasters.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolstripMasters.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.toolstripMasters.Image = CType(resources.GetObject("toolstripMasters.Image"), System.Drawing.Image)
        Me.toolstripMasters.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.toolstripMasters.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolstripMasters.Margin = New System.Windows.Forms.Padding(2)
        Me.toolstripMasters.Name = "toolstripMasters"
        Me.toolstripMasters.Padding = New System.Windows.Forms.Padding(1)
        Me.toolstripMasters.ShowDropDownArrow = False
        Me.toolstripMasters.Size = New System.Drawing.Size(61, 22)
        Me.toolstripMasters.Text = "&MASTER"
        '
        'LedgerAccounToolStripMenuItem
        '
        Me.LedgerAccounToolStripMenuItem.Name = "LedgerAccounToolStripMenuItem"
        Me.LedgerAccounToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.LedgerAccounToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.LedgerAccounToolStripMenuItem.Text = "LEDGER ACCOUNT"
        '
        'SCHEDULESToolStripMenuItem
        '
        Me.SCHEDULESToolStripMenuItem.Name = "SCHEDULESToolStripMenuItem"
        Me.SCHEDULESToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SCHEDULESToolStripMenuItem.Text = "SCHEDULE/GROUP"
        '
        'OPENINGBALANCEToolStripMenuItem
        '
        Me.OPENINGBALANCEToolStripMenuItem.Name = "OPENINGBALANCEToolStripMenuItem"
        Me.OPENINGBALANCEToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.OPENINGBALANCEToolStripMenuItem.Text = "OPENING BALANCES"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 6)
        '
        'GOODSMASTERToolStripMenuItem
        '
        Me.GOODSMASTERToolStripMenuItem.Name = "GOODSMASTERToolStripMenuItem"
        Me.GOODSMASTERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GOODSMASTERToolStripMenuItem.Text = "GOODS MASTER"
        '
        'GOODSGROUPMASTERToolStripMenuItem
        '
        Me.GOODSGROUPMASTERToolStripMenuItem.Name = "GOODSGROUPMASTERToolStripMenuItem"
        Me.GOODSGROUPMASTERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GOODSGROUPMASTERToolStripMenuItem.Text = "GOODS GROUP MASTER"
        '
        'GOODSFORMULAMASTERToolStripMenuItem
        '
        Me.GOODSFORMULAMASTERToolStripMenuItem.Name = "GOODSFORMULAMASTERToolStripMenuItem"
        Me.GOODSFORMULAMASTERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GOODSFORMULAMASTERToolStripMenuItem.Text = "GOODS FORMULA MASTER"
        '
        'GOODSITEMSToolStripMenuItem
        '
        Me.GOODSITEMSToolStripMenuItem.Name = "GOODSITEMSToolStripMenuItem"
        Me.GOODSITEMSToolStripMenuItem.ShowShortcutKeys = False
        Me.GOODSITEMSToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GOODSITEMSToolStripMenuItem.Text = "GOODS ITEMS - PRE GST"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(223, 6)
        '
        'BANKToolStripMenuItem
        '
        Me.BANKToolStripMenuItem.Name = "BANKToolStripMenuItem"
        Me.BANKToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.BANKToolStripMenuItem.Text = "BANK"
        '
        'CUSTOMERToolStripMenuItem
        '
        Me.CUSTOMERToolStripMenuItem.Name = "CUSTOMERToolStripMenuItem"
        Me.CUSTOMERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CUSTOMERToolStripMenuItem.Text = "CUSTOMER"
        '
        'SUPPLIERToolStripMenuItem
        '
        Me.SUPPLIERToolStripMenuItem.Name = "SUPPLIERToolStripMenuItem"
        Me.SUPPLIERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SUPPLIERToolStripMenuItem.Text = "SUPPLIER"
        '
        'AGENTToolStripMenuItem
        '
        Me.AGENTToolStripMenuItem.Name = "AGENTToolStripMenuItem"
        Me.AGENTToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.AGENTToolStripMenuItem.Text = "AGENT"
        '
        'PARTNERToolStripMenuItem
        '
        Me.PARTNERToolStripMenuItem.Enabled = False
        Me.PARTNERToolStripMenuItem.Name = "PARTNERToolStripMenuItem"
        Me.PARTNERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.PARTNERToolStripMenuItem.Text = "PARTNER"
        '
        'TRANSPORTERToolStripMenuItem
        '
        Me.TRANSPORTERToolStripMenuItem.Name = "TRANSPORTERToolStripMenuItem"
        Me.TRANSPORTERToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.TRANSPORTERToolStripMenuItem.Text = "TRANSPORTER"
        '
        'EMPLOYEEToolStripMenuItem
        '
        Me.EMPLOYEEToolStripMenuItem.Name = "EMPLOYEEToolStripMenuItem"
        Me.EMPLOYEEToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EMPLOYEEToolStripMenuItem.Text = "EMPLOYEE"
        '
        'EXPENSEToolStripMenuItem
        '
        Me.EXPENSEToolStripMenuItem.Name = "EXPENSEToolStripMenuItem"
        Me.EXPENSEToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EXPENSEToolStripMenuItem.Text = "EXPENSE"
        '
        'INCOMEToolStripMenuItem
        '
        Me.INCOMEToolStripMenuItem.Name = "INCOMEToolStripMenuItem"
        Me.INCOMEToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.INCOMEToolStripMenuItem.Text = "INCOME"
        '
        'FIXEDASSETToolStripMenuItem
        '
        Me.FIXEDASSETToolStripMenuItem.Name = "FIXEDASSETToolStripMenuItem"
        Me.FIXEDASSETToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.FIXEDASSETToolStripMenuItem.Text = "FIXED ASSET"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 6)
        '
        'GSTSETUPLEDGERACToolStripMenuItem
        '
        Me.GSTSETUPLEDGERACToolStripMenuItem.Name = "GSTSETUPLEDGERACToolStripMenuItem"
        Me.GSTSETUPLEDGERACToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GSTSETUPLEDGERACToolStripMenuItem.Text = "GST SETUP - LEDGER A/C"
        '
        'LEDGERACSCHEDULEToolStripMenuItem
        '
        Me.LEDGERACSCHEDULEToolStripMenuItem.Name = "LEDGERACSCHEDULEToolStripMenuItem"
        Me.LEDGERACSCHEDULEToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.LEDGERACSCHEDULEToolStripMenuItem.Text = "LEDGER A/C SCHEDULE"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(223, 6)
        '
        'STOCKFORMALAToolStripMenuItem
        '
        Me.STOCKFORMALAToolStripMenuItem.Name = "STOCKFORMALAToolStripMenuItem"
        Me.STOCKFORMALAToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.STOCKFORMALAToolStripMenuItem.Text = "STOCK FORMULA"
        '
        'PARTYWISEGOODSToolStripMenuItem
        '
        Me.PARTYWISEGOODSToolStripMenuItem.Name = "PARTYWISEGOODSToolStripMenuItem"
        Me.PARTYWISEGOODSToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.PARTYWISEGOODSToolStripMenuItem.Text = "PARTYWISE - GOODS"
        '
        'CHEQUESETUPToolStripMenuItem
        '
        Me.CHEQUESETUPToolStripMenuItem.Name = "CHEQUESETUPToolStripMenuItem"
        Me.CHEQUESETUPToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CHEQUESETUPToolStripMenuItem.Text = "CHEQUE SETUP"
        '
        'EXIToolStripMenuItem
        '
        Me.EXIToolStripMenuItem.Name = "EXIToolStripMenuItem"
        Me.EXIToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.EXIToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EXIToolStripMenuItem.Text = "E&XIT"
        Me.EXIToolStripMenuItem.ToolTipText = "Exit"
        '
        'ExitToolStripButton1
        '
        Me.ExitToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ExitToolStripButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitToolStripButton1.ForeColor = System.Drawing.Color.Maroon
        Me.ExitToolStripButton1.Image = CType(resources.GetObject("ExitToolStripButton1.Image"), System.Drawing.Image)
        Me.ExitToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitToolStripButton1.Name = "ExitToolStripButton1"
        Me.ExitToolStripButton1.Size = New System.Drawing.Size(23, 23)
        Me.ExitToolStripButton1.Text = "X"
        Me.ExitToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MinimizeToolStripButton2
        '
        Me.MinimizeToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MinimizeToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MinimizeToolStripButton2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MinimizeToolStripButton2.ForeColor = System.Drawing.Color.Maroon
        Me.MinimizeToolStripButton2.Image = CType(resources.GetObject("MinimizeToolStripButton2.Image"), System.Drawing.Image)
        Me.MinimizeToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MinimizeToolStripButton2.Name = "MinimizeToolStripButton2"
        Me.MinimizeToolStripButton2.Size = New System.Drawing.Size(23, 23)
        Me.MinimizeToolStripButton2.Text = "--"
        Me.MinimizeToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolstripTransactions
        '
        Me.toolstripTransactions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolstripTransactions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PAYINSLIPToolStripMenuItem, Me.CHEQUEENTRYToolStripMenuItem, Me.CASHRECEIVEDToolStripMenuItem, Me.CASHPAIDToolStripMenuItem, Me.JOURNALVOUCHERToolStripMenuItem, Me.ToolStripMenuItem3, Me.DAILYACCOUNTSToolStripMenuItem, Me.LEDGERBOOKToolStripMenuItem, Me.ToolStripMenuItem14, Me.TDSDETAILSToolStripMenuItem, Me.BANKFORINVOICEToolStripMenuItem})
        Me.toolstripTransactions.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolstripTransactions.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.toolstripTransactions.Image = CType(resources.GetObject("toolstripTransactions.Image"), System.Drawing.Image)
        Me.toolstripTransactions.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.toolstripTransactions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolstripTransactions.Margin = New System.Windows.Forms.Padding(2)
        Me.toolstripTransactions.Name = "toolstripTransactions"
        Me.toolstripTransactions.Padding = New System.Windows.Forms.Padding(1)
        Me.toolstripTransactions.ShowDropDownArrow = False
        Me.toolstripTransactions.Size = New System.Drawing.Size(95, 22)
        Me.toolstripTransactions.Text = "&TRANSACTION"
        '
        'PAYINSLIPToolStripMenuItem
        '
        Me.PAYINSLIPToolStripMenuItem.Name = "PAYINSLIPToolStripMenuItem"
        Me.PAYINSLIPToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PAYINSLIPToolStripMenuItem.Text = "PAY-IN-SLIP"
        '
        'CHEQUEENTRYToolStripMenuItem
        '
        Me.CHEQUEENTRYToolStripMenuItem.Name = "CHEQUEENTRYToolStripMenuItem"
        Me.CHEQUEENTRYToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CHEQUEENTRYToolStripMenuItem.Text = "CHEQUE"
        '
        'CASHRECEIVEDToolStripMenuItem
        '
        Me.CASHRECEIVEDToolStripMenuItem.Name = "CASHRECEIVEDToolStripMenuItem"
        Me.CASHRECEIVEDToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CASHRECEIVEDToolStripMenuItem.Text = "CASH RECEIVED"
        '
        'CASHPAIDToolStripMenuItem
        '
        Me.CASHPAIDToolStripMenuItem.Name = "CASHPAIDToolStripMenuItem"
        Me.CASHPAIDToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CASHPAIDToolStripMenuItem.Text = "CASH PAID"
        '
        'JOURNALVOUCHERToolStripMenuItem
        '
        Me.JOURNALVOUCHERToolStripMenuItem.Name = "JOURNALVOUCHERToolStripMenuItem"
        Me.JOURNALVOUCHERToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.JOURNALVOUCHERToolStripMenuItem.Text = "JOURNAL VOUCHER"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(185, 6)
        '
        'DAILYACCOUNTSToolStripMenuItem
        '
        Me.DAILYACCOUNTSToolStripMenuItem.Name = "DAILYACCOUNTSToolStripMenuItem"
        Me.DAILYACCOUNTSToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DAILYACCOUNTSToolStripMenuItem.Text = "DAILY ACCOUNTS"
        '
        'LEDGERBOOKToolStripMenuItem
        '
        Me.LEDGERBOOKToolStripMenuItem.Name = "LEDGERBOOKToolStripMenuItem"
        Me.LEDGERBOOKToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.LEDGERBOOKToolStripMenuItem.Text = "LEDGER BOOK"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(185, 6)
        '
        'TDSDETAILSToolStripMenuItem
        '
        Me.TDSDETAILSToolStripMenuItem.Name = "TDSDETAILSToolStripMenuItem"
        Me.TDSDETAILSToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.TDSDETAILSToolStripMenuItem.Text = "TDS DETAILS"
        '
        'BANKFORINVOICEToolStripMenuItem
        '
        Me.BANKFORINVOICEToolStripMenuItem.Name = "BANKFORINVOICEToolStripMenuItem"
        Me.BANKFORINVOICEToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.BANKFORINVOICEToolStripMenuItem.Text = "BANK FOR INVOICE"
        Me.BANKFORINVOICEToolStripMenuItem.Visible = False
        '
        'ToolStripGST
        '
        Me.ToolStripGST.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripGST.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OPENINGGOODSENTRYToolStripMenuItem1, Me.GOODSSUMMARYToolStripMenuItem, Me.ToolStripSeparator17, Me.SALESINVOICEToolStripMenuItem1, Me.PURCHASEINVOICEToolStripMenuItem1, Me.DEBITNOTEToolStripMenuItem1, Me.CREDITNOTEToolStripMenuItem1, Me.ADVANCERECEIVEDToolStripMenuItem, Me.ADVANCEPAYMENTToolStripMenuItem, Me.ToolStripSeparator21, Me.EXPENDITUREDETAILToolStripMenuItem, Me.CAPITALEXPENDITUREDETAILToolStripMenuItem, Me.ToolStripMenuItem27, Me.DELIVERYCHALLANToolStripMenuItem, Me.DELIVERYCHALLANPURCHASEToolStripMenuItem, Me.GOODSCONSUMPTIONDETAILToolStripMenuItem, Me.OHTERINWARDOUTWARDToolStripMenuItem, Me.ToolStripMenuItem26, Me.QUATATIONToolStripMenuItem, Me.ORDERFORMToolStripMenuItem, Me.ITCREVERSALRECLAIMToolStripMenuItem, Me.JOBWORKDETAILToolStripMenuItem, Me.AGENCYMODULEToolStripMenuItem, Me.SALESINVOICELOGISTICToolStripMenuItem, Me.COURIERSALESINVOICEToolStripMenuItem, Me.GSTSETUPToolStripMenuItem, Me.GSTINVOICEEXPENSEMASTERToolStripMenuItem, Me.GSTSTATEMENTToolStripMenuItem, Me.GSTSUMMARYToolStripMenuItem, Me.PRODUCTIONPLANToolStripMenuItem, Me.EINVOICEToolStripMenuItem1})
        Me.ToolStripGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripGST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripGST.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripGST.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripGST.Name = "ToolStripGST"
        Me.ToolStripGST.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripGST.Padding = New System.Windows.Forms.Padding(1)
        Me.ToolStripGST.ShowDropDownArrow = False
        Me.ToolStripGST.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripGST.Text = "GST-INVOICE"
        Me.ToolStripGST.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'OPENINGGOODSENTRYToolStripMenuItem1
        '
        Me.OPENINGGOODSENTRYToolStripMenuItem1.Name = "OPENINGGOODSENTRYToolStripMenuItem1"
        Me.OPENINGGOODSENTRYToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.OPENINGGOODSENTRYToolStripMenuItem1.Text = "OPENING GOODS ENTRY"
        '
        'GOODSSUMMARYToolStripMenuItem
        '
        Me.GOODSSUMMARYToolStripMenuItem.Name = "GOODSSUMMARYToolStripMenuItem"
        Me.GOODSSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GOODSSUMMARYToolStripMenuItem.Text = "GOODS SUMMARY"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(256, 6)
        '
        'SALESINVOICEToolStripMenuItem1
        '
        Me.SALESINVOICEToolStripMenuItem1.Name = "SALESINVOICEToolStripMenuItem1"
        Me.SALESINVOICEToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.SALESINVOICEToolStripMenuItem1.Text = "SALES INVOICE"
        '
        'PURCHASEINVOICEToolStripMenuItem1
        '
        Me.PURCHASEINVOICEToolStripMenuItem1.Name = "PURCHASEINVOICEToolStripMenuItem1"
        Me.PURCHASEINVOICEToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.PURCHASEINVOICEToolStripMenuItem1.Text = "PURCHASE INVOICE"
        '
        'DEBITNOTEToolStripMenuItem1
        '
        Me.DEBITNOTEToolStripMenuItem1.Name = "DEBITNOTEToolStripMenuItem1"
        Me.DEBITNOTEToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.DEBITNOTEToolStripMenuItem1.Text = "DEBIT NOTE"
        '
        'CREDITNOTEToolStripMenuItem1
        '
        Me.CREDITNOTEToolStripMenuItem1.Name = "CREDITNOTEToolStripMenuItem1"
        Me.CREDITNOTEToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.CREDITNOTEToolStripMenuItem1.Text = "CREDIT NOTE"
        '
        'ADVANCERECEIVEDToolStripMenuItem
        '
        Me.ADVANCERECEIVEDToolStripMenuItem.Name = "ADVANCERECEIVEDToolStripMenuItem"
        Me.ADVANCERECEIVEDToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ADVANCERECEIVEDToolStripMenuItem.Text = "ADVANCE RECEIVED"
        '
        'ADVANCEPAYMENTToolStripMenuItem
        '
        Me.ADVANCEPAYMENTToolStripMenuItem.Name = "ADVANCEPAYMENTToolStripMenuItem"
        Me.ADVANCEPAYMENTToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ADVANCEPAYMENTToolStripMenuItem.Text = "ADVANCE PAYMENT"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(256, 6)
        '
        'EXPENDITUREDETAILToolStripMenuItem
        '
        Me.EXPENDITUREDETAILToolStripMenuItem.Name = "EXPENDITUREDETAILToolStripMenuItem"
        Me.EXPENDITUREDETAILToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.EXPENDITUREDETAILToolStripMenuItem.Text = "EXPENDITURE DETAIL"
        '
        'CAPITALEXPENDITUREDETAILToolStripMenuItem
        '
        Me.CAPITALEXPENDITUREDETAILToolStripMenuItem.Name = "CAPITALEXPENDITUREDETAILToolStripMenuItem"
        Me.CAPITALEXPENDITUREDETAILToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.CAPITALEXPENDITUREDETAILToolStripMenuItem.Text = "CAPITAL EXPENDITURE DETAIL"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(256, 6)
        '
        'DELIVERYCHALLANToolStripMenuItem
        '
        Me.DELIVERYCHALLANToolStripMenuItem.Name = "DELIVERYCHALLANToolStripMenuItem"
        Me.DELIVERYCHALLANToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.DELIVERYCHALLANToolStripMenuItem.Text = "DELIVERY CHALLAN - SALES"
        '
        'DELIVERYCHALLANPURCHASEToolStripMenuItem
        '
        Me.DELIVERYCHALLANPURCHASEToolStripMenuItem.Name = "DELIVERYCHALLANPURCHASEToolStripMenuItem"
        Me.DELIVERYCHALLANPURCHASEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.DELIVERYCHALLANPURCHASEToolStripMenuItem.Text = "DELIVERY CHALLAN - PURCHASE"
        '
        'GOODSCONSUMPTIONDETAILToolStripMenuItem
        '
        Me.GOODSCONSUMPTIONDETAILToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HORIZONTALENTRYToolStripMenuItem, Me.VERTICALENTRYToolStripMenuItem})
        Me.GOODSCONSUMPTIONDETAILToolStripMenuItem.Name = "GOODSCONSUMPTIONDETAILToolStripMenuItem"
        Me.GOODSCONSUMPTIONDETAILToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GOODSCONSUMPTIONDETAILToolStripMenuItem.Text = "GOODS CONSUMPTION DETAIL"
        '
        'HORIZONTALENTRYToolStripMenuItem
        '
        Me.HORIZONTALENTRYToolStripMenuItem.Name = "HORIZONTALENTRYToolStripMenuItem"
        Me.HORIZONTALENTRYToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.HORIZONTALENTRYToolStripMenuItem.Text = "HORIZONTAL ENTRY"
        '
        'VERTICALENTRYToolStripMenuItem
        '
        Me.VERTICALENTRYToolStripMenuItem.Name = "VERTICALENTRYToolStripMenuItem"
        Me.VERTICALENTRYToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.VERTICALENTRYToolStripMenuItem.Text = "VERTICAL ENTRY"
        '
        'OHTERINWARDOUTWARDToolStripMenuItem
        '
        Me.OHTERINWARDOUTWARDToolStripMenuItem.Name = "OHTERINWARDOUTWARDToolStripMenuItem"
        Me.OHTERINWARDOUTWARDToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.OHTERINWARDOUTWARDToolStripMenuItem.Text = "GOODS INWARD-OUTWARD"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(256, 6)
        '
        'QUATATIONToolStripMenuItem
        '
        Me.QUATATIONToolStripMenuItem.Name = "QUATATIONToolStripMenuItem"
        Me.QUATATIONToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.QUATATIONToolStripMenuItem.Text = "QUOTATION"
        '
        'ORDERFORMToolStripMenuItem
        '
        Me.ORDERFORMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SALEToolStripMenuItem, Me.PURCHASEToolStripMenuItem1, Me.ToolStripMenuItem56, Me.OPENINGORDERSALESToolStripMenuItem, Me.OPENINGORDERPURCHASEToolStripMenuItem})
        Me.ORDERFORMToolStripMenuItem.Name = "ORDERFORMToolStripMenuItem"
        Me.ORDERFORMToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ORDERFORMToolStripMenuItem.Text = "ORDER FORM"
        '
        'SALEToolStripMenuItem
        '
        Me.SALEToolStripMenuItem.Name = "SALEToolStripMenuItem"
        Me.SALEToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SALEToolStripMenuItem.Text = "SALES"
        '
        'PURCHASEToolStripMenuItem1
        '
        Me.PURCHASEToolStripMenuItem1.Name = "PURCHASEToolStripMenuItem1"
        Me.PURCHASEToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.PURCHASEToolStripMenuItem1.Text = "PURCHASE"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(231, 6)
        '
        'OPENINGORDERSALESToolStripMenuItem
        '
        Me.OPENINGORDERSALESToolStripMenuItem.Name = "OPENINGORDERSALESToolStripMenuItem"
        Me.OPENINGORDERSALESToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.OPENINGORDERSALESToolStripMenuItem.Text = "OPENING ORDER SALES"
        '
        'OPENINGORDERPURCHASEToolStripMenuItem
        '
        Me.OPENINGORDERPURCHASEToolStripMenuItem.Name = "OPENINGORDERPURCHASEToolStripMenuItem"
        Me.OPENINGORDERPURCHASEToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.OPENINGORDERPURCHASEToolStripMenuItem.Text = "OPENING ORDER PURCHASE"
        '
        'ITCREVERSALRECLAIMToolStripMenuItem
        '
        Me.ITCREVERSALRECLAIMToolStripMenuItem.Name = "ITCREVERSALRECLAIMToolStripMenuItem"
        Me.ITCREVERSALRECLAIMToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ITCREVERSALRECLAIMToolStripMenuItem.Text = "ITC REVERSAL / RECLAIM"
        '
        'JOBWORKDETAILToolStripMenuItem
        '
        Me.JOBWORKDETAILToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JOBDELIVERYCHALLANToolStripMenuItem, Me.JOBINWARDEXPENSEToolStripMenuItem, Me.ToolStripMenuItem42, Me.JOBDONEINWARDToolStripMenuItem})
        Me.JOBWORKDETAILToolStripMenuItem.Name = "JOBWORKDETAILToolStripMenuItem"
        Me.JOBWORKDETAILToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.JOBWORKDETAILToolStripMenuItem.Text = "JOB WORK DETAIL"
        '
        'JOBDELIVERYCHALLANToolStripMenuItem
        '
        Me.JOBDELIVERYCHALLANToolStripMenuItem.Name = "JOBDELIVERYCHALLANToolStripMenuItem"
        Me.JOBDELIVERYCHALLANToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.JOBDELIVERYCHALLANToolStripMenuItem.Text = "JOB OUTWARD ENTRY"
        '
        'JOBINWARDEXPENSEToolStripMenuItem
        '
        Me.JOBINWARDEXPENSEToolStripMenuItem.Name = "JOBINWARDEXPENSEToolStripMenuItem"
        Me.JOBINWARDEXPENSEToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.JOBINWARDEXPENSEToolStripMenuItem.Text = "JOB INWARD EXPENSE ENTRY"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(240, 6)
        '
        'JOBDONEINWARDToolStripMenuItem
        '
        Me.JOBDONEINWARDToolStripMenuItem.Name = "JOBDONEINWARDToolStripMenuItem"
        Me.JOBDONEINWARDToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.JOBDONEINWARDToolStripMenuItem.Text = "JOB DONE - INWARD"
        '
        'AGENCYMODULEToolStripMenuItem
        '
        Me.AGENCYMODULEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SUPPLIERINVOICEToolStripMenuItem, Me.CUSTOMERPAYMENTToolStripMenuItem, Me.ToolStripMenuItem43, Me.SUPPLIERINVOICEREGISTERToolStripMenuItem, Me.PAYMENTVOUCHERREPORTToolStripMenuItem, Me.PAYMENTDUEREGISTERToolStripMenuItem, Me.AGENTCOMMISSIONREPORTToolStripMenuItem1, Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem, Me.INTERESTDUEREPORTToolStripMenuItem, Me.ToolStripMenuItem44, Me.AGENCYSETUPToolStripMenuItem})
        Me.AGENCYMODULEToolStripMenuItem.Name = "AGENCYMODULEToolStripMenuItem"
        Me.AGENCYMODULEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.AGENCYMODULEToolStripMenuItem.Text = "AGENCY MODULE"
        '
        'SUPPLIERINVOICEToolStripMenuItem
        '
        Me.SUPPLIERINVOICEToolStripMenuItem.Name = "SUPPLIERINVOICEToolStripMenuItem"
        Me.SUPPLIERINVOICEToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.SUPPLIERINVOICEToolStripMenuItem.Text = "SUPPLIER INVOICE ENTRY"
        '
        'CUSTOMERPAYMENTToolStripMenuItem
        '
        Me.CUSTOMERPAYMENTToolStripMenuItem.Name = "CUSTOMERPAYMENTToolStripMenuItem"
        Me.CUSTOMERPAYMENTToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.CUSTOMERPAYMENTToolStripMenuItem.Text = "CUSTOMER PAYMENT VOUCHER"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(251, 6)
        '
        'SUPPLIERINVOICEREGISTERToolStripMenuItem
        '
        Me.SUPPLIERINVOICEREGISTERToolStripMenuItem.Name = "SUPPLIERINVOICEREGISTERToolStripMenuItem"
        Me.SUPPLIERINVOICEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.SUPPLIERINVOICEREGISTERToolStripMenuItem.Text = "SUPPLIER INVOICE REGISTER"
        '
        'PAYMENTVOUCHERREPORTToolStripMenuItem
        '
        Me.PAYMENTVOUCHERREPORTToolStripMenuItem.Name = "PAYMENTVOUCHERREPORTToolStripMenuItem"
        Me.PAYMENTVOUCHERREPORTToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.PAYMENTVOUCHERREPORTToolStripMenuItem.Text = "PAYMENT VOUCHER REGISTER"
        '
        'PAYMENTDUEREGISTERToolStripMenuItem
        '
        Me.PAYMENTDUEREGISTERToolStripMenuItem.Name = "PAYMENTDUEREGISTERToolStripMenuItem"
        Me.PAYMENTDUEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.PAYMENTDUEREGISTERToolStripMenuItem.Text = "PAYMENT DUE REGISTER"
        '
        'AGENTCOMMISSIONREPORTToolStripMenuItem1
        '
        Me.AGENTCOMMISSIONREPORTToolStripMenuItem1.Name = "AGENTCOMMISSIONREPORTToolStripMenuItem1"
        Me.AGENTCOMMISSIONREPORTToolStripMenuItem1.Size = New System.Drawing.Size(254, 22)
        Me.AGENTCOMMISSIONREPORTToolStripMenuItem1.Text = "AGENT COMMISSION REPORT-I"
        '
        'AGENTCOMMISSIONREPORTIIToolStripMenuItem
        '
        Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem.Name = "AGENTCOMMISSIONREPORTIIToolStripMenuItem"
        Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem.Text = "AGENT COMMISSION REPORT-II"
        '
        'INTERESTDUEREPORTToolStripMenuItem
        '
        Me.INTERESTDUEREPORTToolStripMenuItem.Name = "INTERESTDUEREPORTToolStripMenuItem"
        Me.INTERESTDUEREPORTToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.INTERESTDUEREPORTToolStripMenuItem.Text = "INTEREST DUE REPORT"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(251, 6)
        '
        'AGENCYSETUPToolStripMenuItem
        '
        Me.AGENCYSETUPToolStripMenuItem.Name = "AGENCYSETUPToolStripMenuItem"
        Me.AGENCYSETUPToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AGENCYSETUPToolStripMenuItem.Text = "AGENCY SETUP"
        '
        'SALESINVOICELOGISTICToolStripMenuItem
        '
        Me.SALESINVOICELOGISTICToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SALESINVOICEToolStripMenuItem2, Me.DEBITNOTEToolStripMenuItem3, Me.CREDITNOTEToolStripMenuItem3})
        Me.SALESINVOICELOGISTICToolStripMenuItem.Name = "SALESINVOICELOGISTICToolStripMenuItem"
        Me.SALESINVOICELOGISTICToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.SALESINVOICELOGISTICToolStripMenuItem.Text = "LOGISTIC MODULE"
        '
        'SALESINVOICEToolStripMenuItem2
        '
        Me.SALESINVOICEToolStripMenuItem2.Name = "SALESINVOICEToolStripMenuItem2"
        Me.SALESINVOICEToolStripMenuItem2.Size = New System.Drawing.Size(161, 22)
        Me.SALESINVOICEToolStripMenuItem2.Text = "SALES INVOICE"
        '
        'DEBITNOTEToolStripMenuItem3
        '
        Me.DEBITNOTEToolStripMenuItem3.Name = "DEBITNOTEToolStripMenuItem3"
        Me.DEBITNOTEToolStripMenuItem3.Size = New System.Drawing.Size(161, 22)
        Me.DEBITNOTEToolStripMenuItem3.Text = "DEBIT NOTE"
        '
        'CREDITNOTEToolStripMenuItem3
        '
        Me.CREDITNOTEToolStripMenuItem3.Name = "CREDITNOTEToolStripMenuItem3"
        Me.CREDITNOTEToolStripMenuItem3.Size = New System.Drawing.Size(161, 22)
        Me.CREDITNOTEToolStripMenuItem3.Text = "CREDIT NOTE"
        '
        'COURIERSALESINVOICEToolStripMenuItem
        '
        Me.COURIERSALESINVOICEToolStripMenuItem.Name = "COURIERSALESINVOICEToolStripMenuItem"
        Me.COURIERSALESINVOICEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.COURIERSALESINVOICEToolStripMenuItem.Text = "SALES INVOICE - COURIER "
        '
        'GSTSETUPToolStripMenuItem
        '
        Me.GSTSETUPToolStripMenuItem.Name = "GSTSETUPToolStripMenuItem"
        Me.GSTSETUPToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTSETUPToolStripMenuItem.Text = "GST SETUP"
        '
        'GSTINVOICEEXPENSEMASTERToolStripMenuItem
        '
        Me.GSTINVOICEEXPENSEMASTERToolStripMenuItem.Name = "GSTINVOICEEXPENSEMASTERToolStripMenuItem"
        Me.GSTINVOICEEXPENSEMASTERToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTINVOICEEXPENSEMASTERToolStripMenuItem.Text = "GST INVOICE EXPENSE MASTER"
        Me.GSTINVOICEEXPENSEMASTERToolStripMenuItem.Visible = False
        '
        'GSTSTATEMENTToolStripMenuItem
        '
        Me.GSTSTATEMENTToolStripMenuItem.Enabled = False
        Me.GSTSTATEMENTToolStripMenuItem.Name = "GSTSTATEMENTToolStripMenuItem"
        Me.GSTSTATEMENTToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTSTATEMENTToolStripMenuItem.Text = "GST STATEMENT"
        Me.GSTSTATEMENTToolStripMenuItem.Visible = False
        '
        'GSTSUMMARYToolStripMenuItem
        '
        Me.GSTSUMMARYToolStripMenuItem.Enabled = False
        Me.GSTSUMMARYToolStripMenuItem.Name = "GSTSUMMARYToolStripMenuItem"
        Me.GSTSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTSUMMARYToolStripMenuItem.Text = "GST MONTHLY SUMMARY"
        Me.GSTSUMMARYToolStripMenuItem.Visible = False
        '
        'PRODUCTIONPLANToolStripMenuItem
        '
        Me.PRODUCTIONPLANToolStripMenuItem.Name = "PRODUCTIONPLANToolStripMenuItem"
        Me.PRODUCTIONPLANToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.PRODUCTIONPLANToolStripMenuItem.Text = "PRODUCTION PLAN"
        '
        'EINVOICEToolStripMenuItem1
        '
        Me.EINVOICEToolStripMenuItem1.Name = "EINVOICEToolStripMenuItem1"
        Me.EINVOICEToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.EINVOICEToolStripMenuItem1.Text = "e-INVOICE"
        '
        'GREPORTToolStripDropDownButton1
        '
        Me.GREPORTToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GREPORTToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.ToolStripSeparator19, Me.GEBERALLEDGERToolStripMenuItem, Me.DAILYACCOUNTBOOKToolStripMenuItem, Me.JOURNALREGISTERToolStripMenuItem, Me.CASHBOOKToolStripMenuItem, Me.BANKBOOKToolStripMenuItem, Me.ToolStripMenuItem10, Me.PURCHASESALEMONTHLYToolStripMenuItem, Me.GSTTAXREGISTERToolStripMenuItem, Me.ToolStripMenuItem29, Me.ToolStripMenuItem62, Me.ToolStripSeparator29, Me.GSTSALESREGISTERToolStripMenuItem, Me.GSTSALESINVOICEDUEREGISTERToolStripMenuItem, Me.GSTSALESDUEINVOICELETTERToolStripMenuItem, Me.GSTSALEREGISTERAGEToolStripMenuItem, Me.AGENTCOMMISSIONREPORTToolStripMenuItem, Me.SALESMSMEDUEREGISTERToolStripMenuItem, Me.ToolStripMenuItem13, Me.ToolStripMenuItem6, Me.ToolStripMenuItem21, Me.GSTPURCHASEREGISTERToolStripMenuItem, Me.JOBEXPENSEREGISTERToolStripMenuItem, Me.GSTPURCHASEDUEREGISTERToolStripMenuItem, Me.GSTPURCHASEREGISTERAGENTToolStripMenuItem, Me.AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem, Me.PURCHASEMSMEDUEREGISTERToolStripMenuItem, Me.ToolStripSeparator31, Me.ToolStripMenuItem63, Me.ToolStripSeparator32, Me.GSTSTOCKREPORT, Me.GSTGOODSLEDGERToolStripMenuItem, Me.GOODSDETAILToolStripMenuItem, Me.GOODSLOTDETAILToolStripMenuItem, Me.GOODSBATCHDETAILToolStripMenuItem, Me.PENDINGPURCHASEORDERToolStripMenuItem, Me.ToolStripSeparator30, Me.PARTYMASTERREPORTToolStripMenuItem})
        Me.GREPORTToolStripDropDownButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GREPORTToolStripDropDownButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GREPORTToolStripDropDownButton1.Image = CType(resources.GetObject("GREPORTToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.GREPORTToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GREPORTToolStripDropDownButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.GREPORTToolStripDropDownButton1.Name = "GREPORTToolStripDropDownButton1"
        Me.GREPORTToolStripDropDownButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.GREPORTToolStripDropDownButton1.ShowDropDownArrow = False
        Me.GREPORTToolStripDropDownButton1.Size = New System.Drawing.Size(60, 22)
        Me.GREPORTToolStripDropDownButton1.Text = "REPORT"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem22.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem22.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem22.Enabled = False
        Me.ToolStripMenuItem22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(314, 22)
        Me.ToolStripMenuItem22.Text = "ACCOUNT BOOKS"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(311, 6)
        '
        'GEBERALLEDGERToolStripMenuItem
        '
        Me.GEBERALLEDGERToolStripMenuItem.Name = "GEBERALLEDGERToolStripMenuItem"
        Me.GEBERALLEDGERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GEBERALLEDGERToolStripMenuItem.Text = "GENERAL LEDGER"
        '
        'DAILYACCOUNTBOOKToolStripMenuItem
        '
        Me.DAILYACCOUNTBOOKToolStripMenuItem.Name = "DAILYACCOUNTBOOKToolStripMenuItem"
        Me.DAILYACCOUNTBOOKToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.DAILYACCOUNTBOOKToolStripMenuItem.Text = "DAILY ACCOUNT BOOK"
        '
        'JOURNALREGISTERToolStripMenuItem
        '
        Me.JOURNALREGISTERToolStripMenuItem.Name = "JOURNALREGISTERToolStripMenuItem"
        Me.JOURNALREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.JOURNALREGISTERToolStripMenuItem.Text = "JOURNAL REGISTER"
        '
        'CASHBOOKToolStripMenuItem
        '
        Me.CASHBOOKToolStripMenuItem.Name = "CASHBOOKToolStripMenuItem"
        Me.CASHBOOKToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.CASHBOOKToolStripMenuItem.Text = "CASH BOOK"
        '
        'BANKBOOKToolStripMenuItem
        '
        Me.BANKBOOKToolStripMenuItem.Name = "BANKBOOKToolStripMenuItem"
        Me.BANKBOOKToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.BANKBOOKToolStripMenuItem.Text = "BANK BOOK"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(311, 6)
        '
        'PURCHASESALEMONTHLYToolStripMenuItem
        '
        Me.PURCHASESALEMONTHLYToolStripMenuItem.Name = "PURCHASESALEMONTHLYToolStripMenuItem"
        Me.PURCHASESALEMONTHLYToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PURCHASESALEMONTHLYToolStripMenuItem.Text = "PURCHASE - SALE MONTHLY"
        '
        'GSTTAXREGISTERToolStripMenuItem
        '
        Me.GSTTAXREGISTERToolStripMenuItem.Name = "GSTTAXREGISTERToolStripMenuItem"
        Me.GSTTAXREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTTAXREGISTERToolStripMenuItem.Text = "TAX REGISTER"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(311, 6)
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem62.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem62.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem62.Enabled = False
        Me.ToolStripMenuItem62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(314, 22)
        Me.ToolStripMenuItem62.Text = "SALE REPORTS"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(311, 6)
        '
        'GSTSALESREGISTERToolStripMenuItem
        '
        Me.GSTSALESREGISTERToolStripMenuItem.Name = "GSTSALESREGISTERToolStripMenuItem"
        Me.GSTSALESREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTSALESREGISTERToolStripMenuItem.Text = "SALES REGISTER"
        '
        'GSTSALESINVOICEDUEREGISTERToolStripMenuItem
        '
        Me.GSTSALESINVOICEDUEREGISTERToolStripMenuItem.Name = "GSTSALESINVOICEDUEREGISTERToolStripMenuItem"
        Me.GSTSALESINVOICEDUEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTSALESINVOICEDUEREGISTERToolStripMenuItem.Text = "SALES INVOICE DUE REGISTER"
        '
        'GSTSALESDUEINVOICELETTERToolStripMenuItem
        '
        Me.GSTSALESDUEINVOICELETTERToolStripMenuItem.Name = "GSTSALESDUEINVOICELETTERToolStripMenuItem"
        Me.GSTSALESDUEINVOICELETTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTSALESDUEINVOICELETTERToolStripMenuItem.Text = "SALES DUE INVOICE LETTER"
        '
        'GSTSALEREGISTERAGEToolStripMenuItem
        '
        Me.GSTSALEREGISTERAGEToolStripMenuItem.Name = "GSTSALEREGISTERAGEToolStripMenuItem"
        Me.GSTSALEREGISTERAGEToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTSALEREGISTERAGEToolStripMenuItem.Text = "SALES REGISTER - AGENT"
        '
        'AGENTCOMMISSIONREPORTToolStripMenuItem
        '
        Me.AGENTCOMMISSIONREPORTToolStripMenuItem.Name = "AGENTCOMMISSIONREPORTToolStripMenuItem"
        Me.AGENTCOMMISSIONREPORTToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.AGENTCOMMISSIONREPORTToolStripMenuItem.Text = "AGENT COMMISSION REPORT - SALES"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(311, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem6.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem6.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem6.Enabled = False
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(314, 22)
        Me.ToolStripMenuItem6.Text = "PURCHASE REPORTS"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(311, 6)
        '
        'GSTPURCHASEREGISTERToolStripMenuItem
        '
        Me.GSTPURCHASEREGISTERToolStripMenuItem.Name = "GSTPURCHASEREGISTERToolStripMenuItem"
        Me.GSTPURCHASEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTPURCHASEREGISTERToolStripMenuItem.Text = "PURCHASE REGISTER"
        '
        'JOBEXPENSEREGISTERToolStripMenuItem
        '
        Me.JOBEXPENSEREGISTERToolStripMenuItem.Name = "JOBEXPENSEREGISTERToolStripMenuItem"
        Me.JOBEXPENSEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.JOBEXPENSEREGISTERToolStripMenuItem.Text = "JOB EXPENSE REGISTER"
        '
        'GSTPURCHASEDUEREGISTERToolStripMenuItem
        '
        Me.GSTPURCHASEDUEREGISTERToolStripMenuItem.Name = "GSTPURCHASEDUEREGISTERToolStripMenuItem"
        Me.GSTPURCHASEDUEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTPURCHASEDUEREGISTERToolStripMenuItem.Text = "PURCHASE DUE REGISTER"
        '
        'GSTPURCHASEREGISTERAGENTToolStripMenuItem
        '
        Me.GSTPURCHASEREGISTERAGENTToolStripMenuItem.Name = "GSTPURCHASEREGISTERAGENTToolStripMenuItem"
        Me.GSTPURCHASEREGISTERAGENTToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTPURCHASEREGISTERAGENTToolStripMenuItem.Text = "PURCHASE REGISTER - AGENT"
        '
        'AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem
        '
        Me.AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem.Name = "AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem"
        Me.AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem.Text = "AGENT COMMISSION REPORT - PURCHASE"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(311, 6)
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem63.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem63.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem63.Enabled = False
        Me.ToolStripMenuItem63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(314, 22)
        Me.ToolStripMenuItem63.Text = "GOODS REPORT"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(311, 6)
        '
        'GSTSTOCKREPORT
        '
        Me.GSTSTOCKREPORT.Name = "GSTSTOCKREPORT"
        Me.GSTSTOCKREPORT.Size = New System.Drawing.Size(314, 22)
        Me.GSTSTOCKREPORT.Text = "STOCK REPORT"
        '
        'GSTGOODSLEDGERToolStripMenuItem
        '
        Me.GSTGOODSLEDGERToolStripMenuItem.Name = "GSTGOODSLEDGERToolStripMenuItem"
        Me.GSTGOODSLEDGERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GSTGOODSLEDGERToolStripMenuItem.Text = "GOODS LEDGER"
        '
        'GOODSDETAILToolStripMenuItem
        '
        Me.GOODSDETAILToolStripMenuItem.Name = "GOODSDETAILToolStripMenuItem"
        Me.GOODSDETAILToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GOODSDETAILToolStripMenuItem.Text = "GOODS DETAIL"
        '
        'GOODSLOTDETAILToolStripMenuItem
        '
        Me.GOODSLOTDETAILToolStripMenuItem.Name = "GOODSLOTDETAILToolStripMenuItem"
        Me.GOODSLOTDETAILToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GOODSLOTDETAILToolStripMenuItem.Text = "GOODS - LOT DETAIL"
        '
        'GOODSBATCHDETAILToolStripMenuItem
        '
        Me.GOODSBATCHDETAILToolStripMenuItem.Name = "GOODSBATCHDETAILToolStripMenuItem"
        Me.GOODSBATCHDETAILToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.GOODSBATCHDETAILToolStripMenuItem.Text = "GOODS - BATCH DETAIL"
        '
        'PENDINGPURCHASEORDERToolStripMenuItem
        '
        Me.PENDINGPURCHASEORDERToolStripMenuItem.Name = "PENDINGPURCHASEORDERToolStripMenuItem"
        Me.PENDINGPURCHASEORDERToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PENDINGPURCHASEORDERToolStripMenuItem.Text = "ORDER REGISTER / PLAN REGISTER"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(311, 6)
        '
        'PARTYMASTERREPORTToolStripMenuItem
        '
        Me.PARTYMASTERREPORTToolStripMenuItem.Name = "PARTYMASTERREPORTToolStripMenuItem"
        Me.PARTYMASTERREPORTToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PARTYMASTERREPORTToolStripMenuItem.Text = "PARTY MASTER REPORT"
        '
        'GRETURNToolstrip
        '
        Me.GRETURNToolstrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GRETURNToolstrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem31, Me.EXPORTGSTR1ToolStripMenuItem, Me.GST3BToolStripMenuItem, Me.ToolStripSeparator23, Me.EXPORTTOEXCELToolStripMenuItem, Me.ToolStripMenuItem55, Me.EXPORTGSTDATAToolStripMenuItem, Me.EXPORTTOGSTR2GOVTSHEETToolStripMenuItem, Me.EXPORTTOGSTR4GOVTSHEETToolStripMenuItem, Me.EXPORTTOCMP08SHEETToolStripMenuItem, Me.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem, Me.EXPORTTOITC4GOVTSHEETToolStripMenuItem, Me.GST9DETAILToolStripMenuItem})
        Me.GRETURNToolstrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRETURNToolstrip.ForeColor = System.Drawing.Color.Maroon
        Me.GRETURNToolstrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GRETURNToolstrip.Margin = New System.Windows.Forms.Padding(2)
        Me.GRETURNToolstrip.Name = "GRETURNToolstrip"
        Me.GRETURNToolstrip.Padding = New System.Windows.Forms.Padding(1)
        Me.GRETURNToolstrip.ShowDropDownArrow = False
        Me.GRETURNToolstrip.Size = New System.Drawing.Size(59, 22)
        Me.GRETURNToolstrip.Text = "RETURN"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem5.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem5.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem5.Enabled = False
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(243, 22)
        Me.ToolStripMenuItem5.Text = "GST RETURNS"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(240, 6)
        '
        'EXPORTGSTR1ToolStripMenuItem
        '
        Me.EXPORTGSTR1ToolStripMenuItem.Name = "EXPORTGSTR1ToolStripMenuItem"
        Me.EXPORTGSTR1ToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTGSTR1ToolStripMenuItem.Text = "GSTR-1"
        '
        'GST3BToolStripMenuItem
        '
        Me.GST3BToolStripMenuItem.Name = "GST3BToolStripMenuItem"
        Me.GST3BToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.GST3BToolStripMenuItem.Text = "GST-3B"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(240, 6)
        '
        'EXPORTTOEXCELToolStripMenuItem
        '
        Me.EXPORTTOEXCELToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EXPORTTOEXCELToolStripMenuItem.Enabled = False
        Me.EXPORTTOEXCELToolStripMenuItem.Name = "EXPORTTOEXCELToolStripMenuItem"
        Me.EXPORTTOEXCELToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTTOEXCELToolStripMenuItem.Text = "EXPORT TO EXCEL"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(240, 6)
        '
        'EXPORTGSTDATAToolStripMenuItem
        '
        Me.EXPORTGSTDATAToolStripMenuItem.Name = "EXPORTGSTDATAToolStripMenuItem"
        Me.EXPORTGSTDATAToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTGSTDATAToolStripMenuItem.Text = "EASYGST SHEET"
        '
        'EXPORTTOGSTR2GOVTSHEETToolStripMenuItem
        '
        Me.EXPORTTOGSTR2GOVTSHEETToolStripMenuItem.Name = "EXPORTTOGSTR2GOVTSHEETToolStripMenuItem"
        Me.EXPORTTOGSTR2GOVTSHEETToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTTOGSTR2GOVTSHEETToolStripMenuItem.Text = "GSTR-2 GOVT. SHEET"
        '
        'EXPORTTOGSTR4GOVTSHEETToolStripMenuItem
        '
        Me.EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Name = "EXPORTTOGSTR4GOVTSHEETToolStripMenuItem"
        Me.EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Text = "GSTR-4 GOVT. SHEET"
        Me.EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Visible = False
        '
        'EXPORTTOCMP08SHEETToolStripMenuItem
        '
        Me.EXPORTTOCMP08SHEETToolStripMenuItem.Name = "EXPORTTOCMP08SHEETToolStripMenuItem"
        Me.EXPORTTOCMP08SHEETToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTTOCMP08SHEETToolStripMenuItem.Text = "CMP-08 SHEET"
        '
        'EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem
        '
        Me.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Name = "EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem"
        Me.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Text = "GSTR-4 ANNUAL GOVT. SHEET"
        '
        'EXPORTTOITC4GOVTSHEETToolStripMenuItem
        '
        Me.EXPORTTOITC4GOVTSHEETToolStripMenuItem.Name = "EXPORTTOITC4GOVTSHEETToolStripMenuItem"
    End Sub

End Class
End Namespace
