Imports WebDriver
Imports WebDriver.Support
Imports WebDriver.PhantomJS

Imports System.IO.Compression
Imports WebDriver.Chrome
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports MessagingToolkit.QRCode.Codec
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports myGTOOL.GToolCls
Imports mySWTOOL.SWToolCls
Imports System.IO.File
Imports System.Security.AccessControl
Imports System.Management
Imports System.DirectoryServices.ActiveDirectory
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Schema
Imports iTextSharp.text.pdf
Imports System.Text.RegularExpressions
Imports iTextSharp.text
Imports iTextSharp.text.xml
Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDISAcc))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlBCDet.Size = New System.Drawing.Size(752, 139)
        Me.pnlBCDet.TabIndex = 95
        Me.pnlBCDet.Visible = False
        '
        'btnBCDet
        '
        Me.btnBCDet.BackColor = System.Drawing.Color.White
        Me.btnBCDet.FlatAppearance.BorderSize = 0
        Me.btnBCDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBCDet.Location = New System.Drawing.Point(602, 4)
        Me.btnBCDet.Name = "btnBCDet"
        Me.btnBCDet.Size = New System.Drawing.Size(110, 20)
        Me.btnBCDet.TabIndex = 600
        Me.btnBCDet.TabStop = False
        Me.btnBCDet.Text = "Transaction Detail"
        Me.btnBCDet.UseCompatibleTextRendering = True
        Me.btnBCDet.UseVisualStyleBackColor = False
        '
        'btnBCExit
        '
        Me.btnBCExit.FlatAppearance.BorderSize = 0
        Me.btnBCExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBCExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBCExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBCExit.Location = New System.Drawing.Point(730, 1)
        Me.btnBCExit.Name = "btnBCExit"
        Me.btnBCExit.Size = New System.Drawing.Size(21, 23)
        Me.btnBCExit.TabIndex = 93
        Me.btnBCExit.Text = "X"
        Me.btnBCExit.UseVisualStyleBackColor = True
        '
        'DgBCDet
        '
        Me.DgBCDet.AllowUserToAddRows = False
        Me.DgBCDet.AllowUserToResizeRows = False
        Me.DgBCDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgBCDet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgBCDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgBCName, Me.DgBCOpbal, Me.DgBCAmtRec, Me.DgBCAmtPaid, Me.DgBCNetBal, Me.DgBCSRNO})
        Me.DgBCDet.Location = New System.Drawing.Point(5, 26)
        Me.DgBCDet.MultiSelect = False
        Me.DgBCDet.Name = "DgBCDet"
        Me.DgBCDet.ReadOnly = True
        Me.DgBCDet.RowHeadersWidth = 5
        Me.DgBCDet.RowTemplate.Height = 18
        Me.DgBCDet.Size = New System.Drawing.Size(743, 106)
        Me.DgBCDet.TabIndex = 92
        '
        'DgBCName
        '
        Me.DgBCName.DataPropertyName = "PARTYNM"
        Me.DgBCName.HeaderText = "Account"
        Me.DgBCName.Name = "DgBCName"
        Me.DgBCName.ReadOnly = True
        Me.DgBCName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgBCName.Width = 210
        '
        'DgBCOpbal
        '
        Me.DgBCOpbal.DataPropertyName = "OPBAL"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBCOpbal.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgBCOpbal.HeaderText = "O/P Balance"
        Me.DgBCOpbal.Name = "DgBCOpbal"
        Me.DgBCOpbal.ReadOnly = True
        Me.DgBCOpbal.Width = 130
        '
        'DgBCAmtRec
        '
        Me.DgBCAmtRec.DataPropertyName = "DBBAL"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBCAmtRec.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgBCAmtRec.HeaderText = "Amount Received"
        Me.DgBCAmtRec.Name = "DgBCAmtRec"
        Me.DgBCAmtRec.ReadOnly = True
        Me.DgBCAmtRec.Width = 130
        '
        'DgBCAmtPaid
        '
        Me.DgBCAmtPaid.DataPropertyName = "CRBAL"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBCAmtPaid.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgBCAmtPaid.HeaderText = "Amount Paid"
        Me.DgBCAmtPaid.Name = "DgBCAmtPaid"
        Me.DgBCAmtPaid.ReadOnly = True
        Me.DgBCAmtPaid.Width = 130
        '
        'DgBCNetBal
        '
        Me.DgBCNetBal.DataPropertyName = "CLBAL"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBCNetBal.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgBCNetBal.HeaderText = "C/L Balance"
        Me.DgBCNetBal.Name = "DgBCNetBal"
        Me.DgBCNetBal.ReadOnly = True
        Me.DgBCNetBal.Width = 130
        '
        'DgBCSRNO
        '
        Me.DgBCSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBCSRNO.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgBCSRNO.HeaderText = "Srno"
        Me.DgBCSRNO.Name = "DgBCSRNO"
        Me.DgBCSRNO.ReadOnly = True
        Me.DgBCSRNO.Width = 5
        '
        'lblBCTitle
        '
        Me.lblBCTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBCTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBCTitle.ForeColor = System.Drawing.Color.DimGray
        Me.lblBCTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblBCTitle.Name = "lblBCTitle"
        Me.lblBCTitle.Size = New System.Drawing.Size(748, 21)
        Me.lblBCTitle.TabIndex = 94
        Me.lblBCTitle.Text = "BANK / CASH SUMMARY"
        Me.lblBCTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUsrName
        '
        Me.lblUsrName.BackColor = System.Drawing.Color.White
        Me.lblUsrName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsrName.ForeColor = System.Drawing.Color.DimGray
        Me.lblUsrName.Location = New System.Drawing.Point(558, 38)
        Me.lblUsrName.Name = "lblUsrName"
        Me.lblUsrName.Size = New System.Drawing.Size(112, 16)
        Me.lblUsrName.TabIndex = 597
        Me.lblUsrName.Text = "..."
        Me.lblUsrName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkOldYrDue
        '
        Me.ChkOldYrDue.AutoSize = True
        Me.ChkOldYrDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOldYrDue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkOldYrDue.Location = New System.Drawing.Point(256, 252)
        Me.ChkOldYrDue.Name = "ChkOldYrDue"
        Me.ChkOldYrDue.Size = New System.Drawing.Size(290, 18)
        Me.ChkOldYrDue.TabIndex = 596
        Me.ChkOldYrDue.Text = "Receivables / Payables values with previous year(s) ?"
        Me.ChkOldYrDue.UseVisualStyleBackColor = True
        Me.ChkOldYrDue.Visible = False
        '
        'btnNoteWriter
        '
        Me.btnNoteWriter.BackColor = System.Drawing.Color.White
        Me.btnNoteWriter.Location = New System.Drawing.Point(685, 455)
        Me.btnNoteWriter.Name = "btnNoteWriter"
        Me.btnNoteWriter.Size = New System.Drawing.Size(35, 23)
        Me.btnNoteWriter.TabIndex = 595
        Me.btnNoteWriter.Text = "NW"
        Me.btnNoteWriter.UseVisualStyleBackColor = False
        '
        'btnStateCode
        '
        Me.btnStateCode.BackColor = System.Drawing.Color.White
        Me.btnStateCode.Location = New System.Drawing.Point(86, 455)
        Me.btnStateCode.Name = "btnStateCode"
        Me.btnStateCode.Size = New System.Drawing.Size(29, 23)
        Me.btnStateCode.TabIndex = 423
        Me.btnStateCode.Text = "SC"
        Me.btnStateCode.UseVisualStyleBackColor = False
        '
        'tMenu
        '
        Me.tMenu.Dock = System.Windows.Forms.DockStyle.None
        Me.tMenu.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tMenu.ImageScalingSize = New System.Drawing.Size(76, 86)
        Me.tMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tAGENCY, Me.ToolStripSeparator20, Me.tJobwork, Me.ToolStripSeparator22, Me.tGarment, Me.ToolStripSeparator24, Me.ttouropertor})
        Me.tMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tMenu.Location = New System.Drawing.Point(18, 35)
        Me.tMenu.Name = "tMenu"
        Me.tMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tMenu.Size = New System.Drawing.Size(217, 59)
        Me.tMenu.TabIndex = 422
        Me.tMenu.Text = "TMENU"
        '
        'tAGENCY
        '
        Me.tAGENCY.AutoSize = False
        Me.tAGENCY.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tAGENCY.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tagencysupplierinvoice, Me.agencycustomervoucher, Me.ToolStripMenuItem45, Me.tSUPPLIERINVOCIEREGISTERToolStripMenuItem, Me.tPAYMENTVOUCHERREGISTERToolStripMenuItem, Me.tPAYMENTDUEREGISTERToolStripMenuItem1, Me.tAGENTCOMMISSIONREPORTToolStripMenuItem2, Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem1, Me.INTERESTDUEREPORTToolStripMenuItem1, Me.LRREGISTERToolStripMenuItem, Me.ToolStripMenuItem46, Me.tAGENCYSETUPToolStripMenuItem1})
        Me.tAGENCY.Image = CType(resources.GetObject("tAGENCY.Image"), System.Drawing.Image)
        Me.tAGENCY.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tAGENCY.Margin = New System.Windows.Forms.Padding(0)
        Me.tAGENCY.Name = "tAGENCY"
        Me.tAGENCY.ShowDropDownArrow = False
        Me.tAGENCY.Size = New System.Drawing.Size(49, 59)
        Me.tAGENCY.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tAGENCY.ToolTipText = "OPTION FOR AGENCY BUSINESS"
        '
        'tagencysupplierinvoice
        '
        Me.tagencysupplierinvoice.Name = "tagencysupplierinvoice"
        Me.tagencysupplierinvoice.Size = New System.Drawing.Size(237, 22)
        Me.tagencysupplierinvoice.Text = "AGENCY INVOICE ENTRY"
        '
        'agencycustomervoucher
        '
        Me.agencycustomervoucher.Name = "agencycustomervoucher"
        Me.agencycustomervoucher.Size = New System.Drawing.Size(237, 22)
        Me.agencycustomervoucher.Text = "PARTY PAYMENT VOUCHER"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(234, 6)
        '
        'tSUPPLIERINVOCIEREGISTERToolStripMenuItem
        '
        Me.tSUPPLIERINVOCIEREGISTERToolStripMenuItem.Name = "tSUPPLIERINVOCIEREGISTERToolStripMenuItem"
        Me.tSUPPLIERINVOCIEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.tSUPPLIERINVOCIEREGISTERToolStripMenuItem.Text = "AGENCY SALES REGISTER"
        '
        'tPAYMENTVOUCHERREGISTERToolStripMenuItem
        '
        Me.tPAYMENTVOUCHERREGISTERToolStripMenuItem.Name = "tPAYMENTVOUCHERREGISTERToolStripMenuItem"
        Me.tPAYMENTVOUCHERREGISTERToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.tPAYMENTVOUCHERREGISTERToolStripMenuItem.Text = "PAYMENT VOUCHER REGISTER"
        '
        'tPAYMENTDUEREGISTERToolStripMenuItem1
        '
        Me.tPAYMENTDUEREGISTERToolStripMenuItem1.Name = "tPAYMENTDUEREGISTERToolStripMenuItem1"
        Me.tPAYMENTDUEREGISTERToolStripMenuItem1.Size = New System.Drawing.Size(237, 22)
        Me.tPAYMENTDUEREGISTERToolStripMenuItem1.Text = "PAYMENT DUE REGISTER"
        '
        'tAGENTCOMMISSIONREPORTToolStripMenuItem2
        '
        Me.tAGENTCOMMISSIONREPORTToolStripMenuItem2.Name = "tAGENTCOMMISSIONREPORTToolStripMenuItem2"
        Me.tAGENTCOMMISSIONREPORTToolStripMenuItem2.Size = New System.Drawing.Size(237, 22)
        Me.tAGENTCOMMISSIONREPORTToolStripMenuItem2.Text = "AGENT COMMISSION REPORT"
        '
        'AGENTCOMMISSIONREPORTIIToolStripMenuItem1
        '
        Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem1.Name = "AGENTCOMMISSIONREPORTIIToolStripMenuItem1"
        Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem1.Size = New System.Drawing.Size(237, 22)
        Me.AGENTCOMMISSIONREPORTIIToolStripMenuItem1.Text = "AGENT COMMISSION REPORT-II"
        '
        'INTERESTDUEREPORTToolStripMenuItem1
        '
        Me.INTERESTDUEREPORTToolStripMenuItem1.Name = "INTERESTDUEREPORTToolStripMenuItem1"
        Me.INTERESTDUEREPORTToolStripMenuItem1.Size = New System.Drawing.Size(237, 22)
        Me.INTERESTDUEREPORTToolStripMenuItem1.Text = "INTEREST DUE REPORT"
        '
        'LRREGISTERToolStripMenuItem
        '
        Me.LRREGISTERToolStripMenuItem.Name = "LRREGISTERToolStripMenuItem"
        Me.LRREGISTERToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.LRREGISTERToolStripMenuItem.Text = "LR REGISTER"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(234, 6)
        '
        'tAGENCYSETUPToolStripMenuItem1
        '
        Me.tAGENCYSETUPToolStripMenuItem1.Name = "tAGENCYSETUPToolStripMenuItem1"
        Me.tAGENCYSETUPToolStripMenuItem1.Size = New System.Drawing.Size(237, 22)
        Me.tAGENCYSETUPToolStripMenuItem1.Text = "AGENCY SETUP"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 59)
        '
        'tJobwork
        '
        Me.tJobwork.AutoSize = False
        Me.tJobwork.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tJobwork.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JOBOUTWARDENTRYToolStripMenuItem, Me.JOBINWARDEXPENSEENTRYToolStripMenuItem, Me.ToolStripMenuItem47, Me.GOODSBACKFROMJOBWORKToolStripMenuItem, Me.JOBEXPENSEREGISTERToolStripMenuItem1})
        Me.tJobwork.Image = CType(resources.GetObject("tJobwork.Image"), System.Drawing.Image)
        Me.tJobwork.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tJobwork.Margin = New System.Windows.Forms.Padding(0)
        Me.tJobwork.Name = "tJobwork"
        Me.tJobwork.ShowDropDownArrow = False
        Me.tJobwork.Size = New System.Drawing.Size(49, 59)
        Me.tJobwork.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tJobwork.ToolTipText = "OPTION FOR JOBWORK OUTWARD AND INWARD WITH JOB EXPENSES"
        '
        'JOBOUTWARDENTRYToolStripMenuItem
        '
        Me.JOBOUTWARDENTRYToolStripMenuItem.Name = "JOBOUTWARDENTRYToolStripMenuItem"
        Me.JOBOUTWARDENTRYToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.JOBOUTWARDENTRYToolStripMenuItem.Text = "JOB OUTWARD ENTRY"
        '
        'JOBINWARDEXPENSEENTRYToolStripMenuItem
        '
        Me.JOBINWARDEXPENSEENTRYToolStripMenuItem.Name = "JOBINWARDEXPENSEENTRYToolStripMenuItem"
        Me.JOBINWARDEXPENSEENTRYToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.JOBINWARDEXPENSEENTRYToolStripMenuItem.Text = "JOB INWARD EXPENSE ENTRY"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(230, 6)
        '
        'GOODSBACKFROMJOBWORKToolStripMenuItem
        '
        Me.GOODSBACKFROMJOBWORKToolStripMenuItem.Name = "GOODSBACKFROMJOBWORKToolStripMenuItem"
        Me.GOODSBACKFROMJOBWORKToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.GOODSBACKFROMJOBWORKToolStripMenuItem.Text = "GOODS BACK FROM JOBWORK"
        '
        'JOBEXPENSEREGISTERToolStripMenuItem1
        '
        Me.JOBEXPENSEREGISTERToolStripMenuItem1.Name = "JOBEXPENSEREGISTERToolStripMenuItem1"
        Me.JOBEXPENSEREGISTERToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.JOBEXPENSEREGISTERToolStripMenuItem1.Text = "JOB EXPENSE REGISTER"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 59)
        '
        'tGarment
        '
        Me.tGarment.AutoSize = False
        Me.tGarment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tGarment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.garmentGOODSHEADToolStripMenuItem, Me.garmentGOODSENTRYToolStripMenuItem, Me.garmentGOODSOPENINGSTOCKToolStripMenuItem, Me.ToolStripMenuItem48, Me.garmentPURCHASEINVOICEToolStripMenuItem2, Me.JOBEXPENSEENTRYToolStripMenuItem, Me.garmentSALESINVOICEToolStripMenuItem2, Me.ToolStripMenuItem52, Me.DEBITNOTEToolStripMenuItem2, Me.CREDITNOTEToolStripMenuItem2, Me.ToolStripMenuItem51, Me.MANUFACTURINGToolStripMenuItem, Me.GOODSINWARDOUTWARDToolStripMenuItem, Me.ToolStripMenuItem49, Me.garmentGOODSSUMMARYToolStripMenuItem1})
        Me.tGarment.Image = CType(resources.GetObject("tGarment.Image"), System.Drawing.Image)
        Me.tGarment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tGarment.Margin = New System.Windows.Forms.Padding(0)
        Me.tGarment.Name = "tGarment"
        Me.tGarment.ShowDropDownArrow = False
        Me.tGarment.Size = New System.Drawing.Size(49, 59)
        Me.tGarment.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tGarment.ToolTipText = "OPTION FOR SPECIAL ENTRY OF SIZE FOR GARMENT INDUSTRIES"
        '
        'garmentGOODSHEADToolStripMenuItem
        '
        Me.garmentGOODSHEADToolStripMenuItem.Name = "garmentGOODSHEADToolStripMenuItem"
        Me.garmentGOODSHEADToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.garmentGOODSHEADToolStripMenuItem.Text = "GOODS GROUP"
        '
        'garmentGOODSENTRYToolStripMenuItem
        '
        Me.garmentGOODSENTRYToolStripMenuItem.Name = "garmentGOODSENTRYToolStripMenuItem"
        Me.garmentGOODSENTRYToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.garmentGOODSENTRYToolStripMenuItem.Text = "GOODS MASTER ENTRY"
        '
        'garmentGOODSOPENINGSTOCKToolStripMenuItem
        '
        Me.garmentGOODSOPENINGSTOCKToolStripMenuItem.Name = "garmentGOODSOPENINGSTOCKToolStripMenuItem"
        Me.garmentGOODSOPENINGSTOCKToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.garmentGOODSOPENINGSTOCKToolStripMenuItem.Text = "GOODS OPENING STOCK"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(218, 6)
        '
        'garmentPURCHASEINVOICEToolStripMenuItem2
        '
        Me.garmentPURCHASEINVOICEToolStripMenuItem2.Name = "garmentPURCHASEINVOICEToolStripMenuItem2"
        Me.garmentPURCHASEINVOICEToolStripMenuItem2.Size = New System.Drawing.Size(221, 22)
        Me.garmentPURCHASEINVOICEToolStripMenuItem2.Text = "PURCHASE INVOICE"
        '
        'JOBEXPENSEENTRYToolStripMenuItem
        '
        Me.JOBEXPENSEENTRYToolStripMenuItem.Name = "JOBEXPENSEENTRYToolStripMenuItem"
        Me.JOBEXPENSEENTRYToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.JOBEXPENSEENTRYToolStripMenuItem.Text = "JOB EXPENSE ENTRY"
        '
        'garmentSALESINVOICEToolStripMenuItem2
        '
        Me.garmentSALESINVOICEToolStripMenuItem2.Name = "garmentSALESINVOICEToolStripMenuItem2"
        Me.garmentSALESINVOICEToolStripMenuItem2.Size = New System.Drawing.Size(221, 22)
        Me.garmentSALESINVOICEToolStripMenuItem2.Text = "SALES INVOICE"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(218, 6)
        '
        'DEBITNOTEToolStripMenuItem2
        '
        Me.DEBITNOTEToolStripMenuItem2.Name = "DEBITNOTEToolStripMenuItem2"
        Me.DEBITNOTEToolStripMenuItem2.Size = New System.Drawing.Size(221, 22)
        Me.DEBITNOTEToolStripMenuItem2.Text = "DEBIT NOTE"
        '
        'CREDITNOTEToolStripMenuItem2
        '
        Me.CREDITNOTEToolStripMenuItem2.Name = "CREDITNOTEToolStripMenuItem2"
        Me.CREDITNOTEToolStripMenuItem2.Size = New System.Drawing.Size(221, 22)
        Me.CREDITNOTEToolStripMenuItem2.Text = "CREDIT NOTE"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(218, 6)
        '
        'MANUFACTURINGToolStripMenuItem
        '
        Me.MANUFACTURINGToolStripMenuItem.Name = "MANUFACTURINGToolStripMenuItem"
        Me.MANUFACTURINGToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.MANUFACTURINGToolStripMenuItem.Text = "MANUFACTURING"
        '
        'GOODSINWARDOUTWARDToolStripMenuItem
        '
        Me.GOODSINWARDOUTWARDToolStripMenuItem.Name = "GOODSINWARDOUTWARDToolStripMenuItem"
        Me.GOODSINWARDOUTWARDToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.GOODSINWARDOUTWARDToolStripMenuItem.Text = "GOODS INWARD-OUTWARD"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(218, 6)
        '
        'garmentGOODSSUMMARYToolStripMenuItem1
        '
        Me.garmentGOODSSUMMARYToolStripMenuItem1.Name = "garmentGOODSSUMMARYToolStripMenuItem1"
        Me.garmentGOODSSUMMARYToolStripMenuItem1.Size = New System.Drawing.Size(221, 22)
        Me.garmentGOODSSUMMARYToolStripMenuItem1.Text = "GOODS SUMMARY"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 59)
        '
        'ttouropertor
        '
        Me.ttouropertor.AutoSize = False
        Me.ttouropertor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ttouropertor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TourPurchaseInvoice, Me.TourSalesInvoice, Me.ToolStripMenuItem50, Me.TourDebitNote, Me.TourCreditNote, Me.SALESREGISTERToolStripMenuItem1, Me.PURCHASEREGISTERToolStripMenuItem1})
        Me.ttouropertor.Image = CType(resources.GetObject("ttouropertor.Image"), System.Drawing.Image)
        Me.ttouropertor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ttouropertor.Margin = New System.Windows.Forms.Padding(0)
        Me.ttouropertor.Name = "ttouropertor"
        Me.ttouropertor.ShowDropDownArrow = False
        Me.ttouropertor.Size = New System.Drawing.Size(49, 59)
        Me.ttouropertor.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ttouropertor.ToolTipText = "OPTIONS FOR TOUR OPERATOR / TRAVEL AGENT / TICKET BOOKING AGENT / TOUR & TRAVEL A" &
    "GENCY"
        '
        'TourPurchaseInvoice
        '
        Me.TourPurchaseInvoice.Name = "TourPurchaseInvoice"
        Me.TourPurchaseInvoice.Size = New System.Drawing.Size(181, 22)
        Me.TourPurchaseInvoice.Text = "PURCHASE INVOICE"
        '
        'TourSalesInvoice
        '
        Me.TourSalesInvoice.Name = "TourSalesInvoice"
        Me.TourSalesInvoice.Size = New System.Drawing.Size(181, 22)
        Me.TourSalesInvoice.Text = "SALES INVOICE"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(178, 6)
        '
        'TourDebitNote
        '
        Me.TourDebitNote.Name = "TourDebitNote"
        Me.TourDebitNote.Size = New System.Drawing.Size(181, 22)
        Me.TourDebitNote.Text = "DEBIT NOTE"
        '
        'TourCreditNote
        '
        Me.TourCreditNote.Name = "TourCreditNote"
        Me.TourCreditNote.Size = New System.Drawing.Size(181, 22)
        Me.TourCreditNote.Text = "CREDIT NOTE"
        '
        'SALESREGISTERToolStripMenuItem1
        '
        Me.SALESREGISTERToolStripMenuItem1.Name = "SALESREGISTERToolStripMenuItem1"
        Me.SALESREGISTERToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.SALESREGISTERToolStripMenuItem1.Text = "SALES REGISTER"
        '
        'PURCHASEREGISTERToolStripMenuItem1
        '
        Me.PURCHASEREGISTERToolStripMenuItem1.Name = "PURCHASEREGISTERToolStripMenuItem1"
        Me.PURCHASEREGISTERToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.PURCHASEREGISTERToolStripMenuItem1.Text = "PURCHASE REGISTER"
        '
        'btnRefereAFrnd
        '
        Me.btnRefereAFrnd.BackColor = System.Drawing.Color.White
        Me.btnRefereAFrnd.Location = New System.Drawing.Point(66, 455)
        Me.btnRefereAFrnd.Name = "btnRefereAFrnd"
        Me.btnRefereAFrnd.Size = New System.Drawing.Size(19, 23)
        Me.btnRefereAFrnd.TabIndex = 421
        Me.btnRefereAFrnd.Text = "R"
        Me.btnRefereAFrnd.UseVisualStyleBackColor = False
        '
        'btnChangeYear
        '
        Me.btnChangeYear.BackColor = System.Drawing.Color.White
        Me.btnChangeYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeYear.Location = New System.Drawing.Point(722, 455)
        Me.btnChangeYear.Name = "btnChangeYear"
        Me.btnChangeYear.Size = New System.Drawing.Size(73, 23)
        Me.btnChangeYear.TabIndex = 420
        Me.btnChangeYear.Text = "Change F.Y."
        Me.btnChangeYear.UseVisualStyleBackColor = False
        '
        'btnQry
        '
        Me.btnQry.BackColor = System.Drawing.Color.White
        Me.btnQry.Location = New System.Drawing.Point(46, 455)
        Me.btnQry.Name = "btnQry"
        Me.btnQry.Size = New System.Drawing.Size(19, 23)
        Me.btnQry.TabIndex = 415
        Me.btnQry.Text = "Q"
        Me.btnQry.UseVisualStyleBackColor = False
        '
        'btnLC
        '
        Me.btnLC.BackColor = System.Drawing.Color.White
        Me.btnLC.Location = New System.Drawing.Point(6, 455)
        Me.btnLC.Name = "btnLC"
        Me.btnLC.Size = New System.Drawing.Size(19, 23)
        Me.btnLC.TabIndex = 414
        Me.btnLC.Text = "L"
        Me.btnLC.UseVisualStyleBackColor = False
        '
        'btnSugg
        '
        Me.btnSugg.BackColor = System.Drawing.Color.White
        Me.btnSugg.Location = New System.Drawing.Point(26, 455)
        Me.btnSugg.Name = "btnSugg"
        Me.btnSugg.Size = New System.Drawing.Size(19, 23)
        Me.btnSugg.TabIndex = 413
        Me.btnSugg.Text = "S"
        Me.btnSugg.UseVisualStyleBackColor = False
        '
        'PnlDetail
        '
        Me.PnlDetail.BackColor = System.Drawing.Color.White
        Me.PnlDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDetail.Controls.Add(Me.LblTJobExp)
        Me.PnlDetail.Controls.Add(Me.btnJobExp)
        Me.PnlDetail.Controls.Add(Me.Label42)
        Me.PnlDetail.Controls.Add(Me.LblPSCashCr)
        Me.PnlDetail.Controls.Add(Me.btnJobPayD)
        Me.PnlDetail.Controls.Add(Me.btnJobPay)
        Me.PnlDetail.Controls.Add(Me.btnPayD)
        Me.PnlDetail.Controls.Add(Me.btnRecD)
        Me.PnlDetail.Controls.Add(Me.btnPay)
        Me.PnlDetail.Controls.Add(Me.btnRec)
        Me.PnlDetail.Controls.Add(Me.lblCashDB)
        Me.PnlDetail.Controls.Add(Me.lblBankDb)
        Me.PnlDetail.Controls.Add(Me.Label31)
        Me.PnlDetail.Controls.Add(Me.LblAmtPayDue)
        Me.PnlDetail.Controls.Add(Me.Label29)
        Me.PnlDetail.Controls.Add(Me.LblAmtRecDue)
        Me.PnlDetail.Controls.Add(Me.Label30)
        Me.PnlDetail.Controls.Add(Me.Label34)
        Me.PnlDetail.Controls.Add(Me.Label33)
        Me.PnlDetail.Controls.Add(Me.BtnDCash)
        Me.PnlDetail.Controls.Add(Me.BtnDBank)
        Me.PnlDetail.Controls.Add(Me.LblAmtPay)
        Me.PnlDetail.Controls.Add(Me.BtnCNote)
        Me.PnlDetail.Controls.Add(Me.BtnSale)
        Me.PnlDetail.Controls.Add(Me.LblAmtRec)
        Me.PnlDetail.Controls.Add(Me.BtnDNote)
        Me.PnlDetail.Controls.Add(Me.BtnPurc)
        Me.PnlDetail.Controls.Add(Me.BtnCRec)
        Me.PnlDetail.Controls.Add(Me.BtnCPaid)
        Me.PnlDetail.Controls.Add(Me.BtnPSlip)
        Me.PnlDetail.Controls.Add(Me.BtnChq)
        Me.PnlDetail.Controls.Add(Me.LblTSale)
        Me.PnlDetail.Controls.Add(Me.Label4)
        Me.PnlDetail.Controls.Add(Me.LblTPurc)
        Me.PnlDetail.Controls.Add(Me.Label26)
        Me.PnlDetail.Controls.Add(Me.LblTCash)
        Me.PnlDetail.Controls.Add(Me.Label27)
        Me.PnlDetail.Controls.Add(Me.LblTBank)
        Me.PnlDetail.Controls.Add(Me.Label28)
        Me.PnlDetail.Location = New System.Drawing.Point(245, 36)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(309, 213)
        Me.PnlDetail.TabIndex = 412
        '
        'LblTJobExp
        '
        Me.LblTJobExp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTJobExp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTJobExp.ForeColor = System.Drawing.Color.Black
        Me.LblTJobExp.Location = New System.Drawing.Point(120, 91)
        Me.LblTJobExp.Name = "LblTJobExp"
        Me.LblTJobExp.Size = New System.Drawing.Size(108, 17)
        Me.LblTJobExp.TabIndex = 597
        Me.LblTJobExp.Text = "0"
        Me.LblTJobExp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnJobExp
        '
        Me.btnJobExp.BackColor = System.Drawing.Color.Honeydew
        Me.btnJobExp.FlatAppearance.BorderSize = 0
        Me.btnJobExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJobExp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJobExp.Location = New System.Drawing.Point(257, 91)
        Me.btnJobExp.Name = "btnJobExp"
        Me.btnJobExp.Size = New System.Drawing.Size(20, 17)
        Me.btnJobExp.TabIndex = 598
        Me.btnJobExp.TabStop = False
        Me.btnJobExp.Text = "I"
        Me.btnJobExp.UseCompatibleTextRendering = True
        Me.btnJobExp.UseVisualStyleBackColor = False
        Me.btnJobExp.UseWaitCursor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.Location = New System.Drawing.Point(7, 93)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(114, 16)
        Me.Label42.TabIndex = 596
        Me.Label42.Text = "Total Job Expense"
        '
        'LblPSCashCr
        '
        Me.LblPSCashCr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblPSCashCr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPSCashCr.ForeColor = System.Drawing.Color.Black
        Me.LblPSCashCr.Location = New System.Drawing.Point(233, 49)
        Me.LblPSCashCr.Name = "LblPSCashCr"
        Me.LblPSCashCr.Size = New System.Drawing.Size(20, 59)
        Me.LblPSCashCr.TabIndex = 595
        Me.LblPSCashCr.Text = "<<"
        Me.LblPSCashCr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPSCashCr.UseCompatibleTextRendering = True
        Me.LblPSCashCr.UseWaitCursor = True
        '
        'btnJobPayD
        '
        Me.btnJobPayD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnJobPayD.FlatAppearance.BorderSize = 0
        Me.btnJobPayD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJobPayD.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJobPayD.Location = New System.Drawing.Point(255, 188)
        Me.btnJobPayD.Name = "btnJobPayD"
        Me.btnJobPayD.Size = New System.Drawing.Size(20, 17)
        Me.btnJobPayD.TabIndex = 427
        Me.btnJobPayD.TabStop = False
        Me.btnJobPayD.Text = "J"
        Me.btnJobPayD.UseCompatibleTextRendering = True
        Me.btnJobPayD.UseVisualStyleBackColor = False
        '
        'btnJobPay
        '
        Me.btnJobPay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnJobPay.FlatAppearance.BorderSize = 0
        Me.btnJobPay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJobPay.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJobPay.Location = New System.Drawing.Point(255, 146)
        Me.btnJobPay.Name = "btnJobPay"
        Me.btnJobPay.Size = New System.Drawing.Size(20, 17)
        Me.btnJobPay.TabIndex = 426
        Me.btnJobPay.TabStop = False
        Me.btnJobPay.Text = "J"
        Me.btnJobPay.UseCompatibleTextRendering = True
        Me.btnJobPay.UseVisualStyleBackColor = False
        '
        'btnPayD
        '
        Me.btnPayD.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnPayD.FlatAppearance.BorderSize = 0
        Me.btnPayD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPayD.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayD.Location = New System.Drawing.Point(232, 188)
        Me.btnPayD.Name = "btnPayD"
        Me.btnPayD.Size = New System.Drawing.Size(20, 17)
        Me.btnPayD.TabIndex = 425
        Me.btnPayD.TabStop = False
        Me.btnPayD.Text = "D"
        Me.btnPayD.UseCompatibleTextRendering = True
        Me.btnPayD.UseVisualStyleBackColor = True
        '
        'btnRecD
        '
        Me.btnRecD.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnRecD.FlatAppearance.BorderSize = 0
        Me.btnRecD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecD.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecD.Location = New System.Drawing.Point(232, 167)
        Me.btnRecD.Name = "btnRecD"
        Me.btnRecD.Size = New System.Drawing.Size(20, 17)
        Me.btnRecD.TabIndex = 424
        Me.btnRecD.TabStop = False
        Me.btnRecD.Text = "D"
        Me.btnRecD.UseCompatibleTextRendering = True
        Me.btnRecD.UseVisualStyleBackColor = True
        '
        'btnPay
        '
        Me.btnPay.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnPay.FlatAppearance.BorderSize = 0
        Me.btnPay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPay.Location = New System.Drawing.Point(232, 146)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(20, 17)
        Me.btnPay.TabIndex = 423
        Me.btnPay.TabStop = False
        Me.btnPay.Text = "D"
        Me.btnPay.UseCompatibleTextRendering = True
        Me.btnPay.UseVisualStyleBackColor = True
        '
        'btnRec
        '
        Me.btnRec.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnRec.FlatAppearance.BorderSize = 0
        Me.btnRec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRec.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRec.Location = New System.Drawing.Point(232, 125)
        Me.btnRec.Name = "btnRec"
        Me.btnRec.Size = New System.Drawing.Size(20, 17)
        Me.btnRec.TabIndex = 422
        Me.btnRec.TabStop = False
        Me.btnRec.Text = "D"
        Me.btnRec.UseCompatibleTextRendering = True
        Me.btnRec.UseVisualStyleBackColor = True
        '
        'lblCashDB
        '
        Me.lblCashDB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCashDB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashDB.ForeColor = System.Drawing.Color.Black
        Me.lblCashDB.Location = New System.Drawing.Point(207, 28)
        Me.lblCashDB.Name = "lblCashDB"
        Me.lblCashDB.Size = New System.Drawing.Size(21, 17)
        Me.lblCashDB.TabIndex = 421
        Me.lblCashDB.Text = ".."
        Me.lblCashDB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBankDb
        '
        Me.lblBankDb.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBankDb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankDb.ForeColor = System.Drawing.Color.Black
        Me.lblBankDb.Location = New System.Drawing.Point(207, 7)
        Me.lblBankDb.Name = "lblBankDb"
        Me.lblBankDb.Size = New System.Drawing.Size(21, 17)
        Me.lblBankDb.TabIndex = 420
        Me.lblBankDb.Text = ".."
        Me.lblBankDb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(1, 114)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(306, 2)
        Me.Label31.TabIndex = 419
        '
        'LblAmtPayDue
        '
        Me.LblAmtPayDue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAmtPayDue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAmtPayDue.ForeColor = System.Drawing.Color.Black
        Me.LblAmtPayDue.Location = New System.Drawing.Point(120, 188)
        Me.LblAmtPayDue.Name = "LblAmtPayDue"
        Me.LblAmtPayDue.Size = New System.Drawing.Size(108, 17)
        Me.LblAmtPayDue.TabIndex = 418
        Me.LblAmtPayDue.Text = "0"
        Me.LblAmtPayDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(7, 190)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 16)
        Me.Label29.TabIndex = 418
        Me.Label29.Text = "Payable Due"
        '
        'LblAmtRecDue
        '
        Me.LblAmtRecDue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAmtRecDue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAmtRecDue.ForeColor = System.Drawing.Color.Black
        Me.LblAmtRecDue.Location = New System.Drawing.Point(120, 167)
        Me.LblAmtRecDue.Name = "LblAmtRecDue"
        Me.LblAmtRecDue.Size = New System.Drawing.Size(108, 17)
        Me.LblAmtRecDue.TabIndex = 417
        Me.LblAmtRecDue.Text = "0"
        Me.LblAmtRecDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(7, 169)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 16)
        Me.Label30.TabIndex = 417
        Me.Label30.Text = "Receivable Due"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(7, 148)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 16)
        Me.Label34.TabIndex = 56
        Me.Label34.Text = "Total Payable"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(7, 127)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(101, 16)
        Me.Label33.TabIndex = 55
        Me.Label33.Text = "Total Receivable"
        '
        'BtnDCash
        '
        Me.BtnDCash.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.BtnDCash.FlatAppearance.BorderSize = 0
        Me.BtnDCash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDCash.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDCash.Location = New System.Drawing.Point(233, 28)
        Me.BtnDCash.Name = "BtnDCash"
        Me.BtnDCash.Size = New System.Drawing.Size(20, 17)
        Me.BtnDCash.TabIndex = 54
        Me.BtnDCash.TabStop = False
        Me.BtnDCash.Text = "D"
        Me.BtnDCash.UseCompatibleTextRendering = True
        Me.BtnDCash.UseVisualStyleBackColor = False
        Me.BtnDCash.UseWaitCursor = True
        '
        'BtnDBank
        '
        Me.BtnDBank.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.BtnDBank.FlatAppearance.BorderSize = 0
        Me.BtnDBank.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDBank.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDBank.Location = New System.Drawing.Point(233, 7)
        Me.BtnDBank.Name = "BtnDBank"
        Me.BtnDBank.Size = New System.Drawing.Size(20, 17)
        Me.BtnDBank.TabIndex = 53
        Me.BtnDBank.TabStop = False
        Me.BtnDBank.Text = "D"
        Me.BtnDBank.UseCompatibleTextRendering = True
        Me.BtnDBank.UseVisualStyleBackColor = False
        Me.BtnDBank.UseWaitCursor = True
        '
        'LblAmtPay
        '
        Me.LblAmtPay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAmtPay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAmtPay.ForeColor = System.Drawing.Color.Black
        Me.LblAmtPay.Location = New System.Drawing.Point(120, 146)
        Me.LblAmtPay.Name = "LblAmtPay"
        Me.LblAmtPay.Size = New System.Drawing.Size(108, 17)
        Me.LblAmtPay.TabIndex = 416
        Me.LblAmtPay.Text = "0"
        Me.LblAmtPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnCNote
        '
        Me.BtnCNote.BackColor = System.Drawing.Color.Honeydew
        Me.BtnCNote.FlatAppearance.BorderSize = 0
        Me.BtnCNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCNote.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCNote.Location = New System.Drawing.Point(281, 70)
        Me.BtnCNote.Name = "BtnCNote"
        Me.BtnCNote.Size = New System.Drawing.Size(20, 17)
        Me.BtnCNote.TabIndex = 52
        Me.BtnCNote.TabStop = False
        Me.BtnCNote.Text = "C"
        Me.BtnCNote.UseCompatibleTextRendering = True
        Me.BtnCNote.UseVisualStyleBackColor = False
        Me.BtnCNote.UseWaitCursor = True
        '
        'BtnSale
        '
        Me.BtnSale.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSale.FlatAppearance.BorderSize = 0
        Me.BtnSale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSale.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSale.Location = New System.Drawing.Point(257, 70)
        Me.BtnSale.Name = "BtnSale"
        Me.BtnSale.Size = New System.Drawing.Size(20, 17)
        Me.BtnSale.TabIndex = 51
        Me.BtnSale.TabStop = False
        Me.BtnSale.Text = "I"
        Me.BtnSale.UseCompatibleTextRendering = True
        Me.BtnSale.UseVisualStyleBackColor = False
        Me.BtnSale.UseWaitCursor = True
        '
        'LblAmtRec
        '
        Me.LblAmtRec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAmtRec.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAmtRec.ForeColor = System.Drawing.Color.Black
        Me.LblAmtRec.Location = New System.Drawing.Point(120, 125)
        Me.LblAmtRec.Name = "LblAmtRec"
        Me.LblAmtRec.Size = New System.Drawing.Size(108, 17)
        Me.LblAmtRec.TabIndex = 414
        Me.LblAmtRec.Text = "0"
        Me.LblAmtRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnDNote
        '
        Me.BtnDNote.BackColor = System.Drawing.Color.Honeydew
        Me.BtnDNote.FlatAppearance.BorderSize = 0
        Me.BtnDNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDNote.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDNote.Location = New System.Drawing.Point(281, 49)
        Me.BtnDNote.Name = "BtnDNote"
        Me.BtnDNote.Size = New System.Drawing.Size(20, 17)
        Me.BtnDNote.TabIndex = 50
        Me.BtnDNote.TabStop = False
        Me.BtnDNote.Text = "D"
        Me.BtnDNote.UseCompatibleTextRendering = True
        Me.BtnDNote.UseVisualStyleBackColor = False
        Me.BtnDNote.UseWaitCursor = True
        '
        'BtnPurc
        '
        Me.BtnPurc.BackColor = System.Drawing.Color.Honeydew
        Me.BtnPurc.FlatAppearance.BorderSize = 0
        Me.BtnPurc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPurc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPurc.Location = New System.Drawing.Point(257, 49)
        Me.BtnPurc.Name = "BtnPurc"
        Me.BtnPurc.Size = New System.Drawing.Size(20, 17)
        Me.BtnPurc.TabIndex = 49
        Me.BtnPurc.TabStop = False
        Me.BtnPurc.Text = "I"
        Me.BtnPurc.UseCompatibleTextRendering = True
        Me.BtnPurc.UseVisualStyleBackColor = False
        Me.BtnPurc.UseWaitCursor = True
        '
        'BtnCRec
        '
        Me.BtnCRec.BackColor = System.Drawing.Color.Honeydew
        Me.BtnCRec.FlatAppearance.BorderSize = 0
        Me.BtnCRec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCRec.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCRec.Location = New System.Drawing.Point(281, 28)
        Me.BtnCRec.Name = "BtnCRec"
        Me.BtnCRec.Size = New System.Drawing.Size(20, 17)
        Me.BtnCRec.TabIndex = 48
        Me.BtnCRec.TabStop = False
        Me.BtnCRec.Text = "R"
        Me.BtnCRec.UseCompatibleTextRendering = True
        Me.BtnCRec.UseVisualStyleBackColor = False
        Me.BtnCRec.UseWaitCursor = True
        '
        'BtnCPaid
        '
        Me.BtnCPaid.BackColor = System.Drawing.Color.Honeydew
        Me.BtnCPaid.FlatAppearance.BorderSize = 0
        Me.BtnCPaid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCPaid.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCPaid.Location = New System.Drawing.Point(257, 28)
        Me.BtnCPaid.Name = "BtnCPaid"
        Me.BtnCPaid.Size = New System.Drawing.Size(20, 17)
        Me.BtnCPaid.TabIndex = 47
        Me.BtnCPaid.TabStop = False
        Me.BtnCPaid.Text = "P"
        Me.BtnCPaid.UseCompatibleTextRendering = True
        Me.BtnCPaid.UseVisualStyleBackColor = False
        Me.BtnCPaid.UseWaitCursor = True
        '
        'BtnPSlip
        '
        Me.BtnPSlip.BackColor = System.Drawing.Color.Honeydew
        Me.BtnPSlip.FlatAppearance.BorderSize = 0
        Me.BtnPSlip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPSlip.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPSlip.Location = New System.Drawing.Point(281, 7)
        Me.BtnPSlip.Name = "BtnPSlip"
        Me.BtnPSlip.Size = New System.Drawing.Size(20, 17)
        Me.BtnPSlip.TabIndex = 46
        Me.BtnPSlip.TabStop = False
        Me.BtnPSlip.Text = "P"
        Me.BtnPSlip.UseCompatibleTextRendering = True
        Me.BtnPSlip.UseVisualStyleBackColor = False
        Me.BtnPSlip.UseWaitCursor = True
        '
        'BtnChq
        '
        Me.BtnChq.BackColor = System.Drawing.Color.Honeydew
        Me.BtnChq.FlatAppearance.BorderSize = 0
        Me.BtnChq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnChq.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChq.Location = New System.Drawing.Point(257, 7)
        Me.BtnChq.Name = "BtnChq"
        Me.BtnChq.Size = New System.Drawing.Size(20, 17)
        Me.BtnChq.TabIndex = 45
        Me.BtnChq.TabStop = False
        Me.BtnChq.Text = "C"
        Me.BtnChq.UseCompatibleTextRendering = True
        Me.BtnChq.UseVisualStyleBackColor = False
        Me.BtnChq.UseWaitCursor = True
        '
        'LblTSale
        '
        Me.LblTSale.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTSale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSale.ForeColor = System.Drawing.Color.Black
        Me.LblTSale.Location = New System.Drawing.Point(120, 70)
        Me.LblTSale.Name = "LblTSale"
        Me.LblTSale.Size = New System.Drawing.Size(108, 17)
        Me.LblTSale.TabIndex = 44
        Me.LblTSale.Text = "0"
        Me.LblTSale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(7, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Total Sales"
        '
        'LblTPurc
        '
        Me.LblTPurc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTPurc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTPurc.ForeColor = System.Drawing.Color.Black
        Me.LblTPurc.Location = New System.Drawing.Point(120, 49)
        Me.LblTPurc.Name = "LblTPurc"
        Me.LblTPurc.Size = New System.Drawing.Size(108, 17)
        Me.LblTPurc.TabIndex = 42
        Me.LblTPurc.Text = "0"
        Me.LblTPurc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.Location = New System.Drawing.Point(7, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 16)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "Total Purchase"
        '
        'LblTCash
        '
        Me.LblTCash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTCash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTCash.ForeColor = System.Drawing.Color.Black
        Me.LblTCash.Location = New System.Drawing.Point(120, 28)
        Me.LblTCash.Name = "LblTCash"
        Me.LblTCash.Size = New System.Drawing.Size(85, 17)
        Me.LblTCash.TabIndex = 40
        Me.LblTCash.Text = "0"
        Me.LblTCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(7, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 16)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Cash Balance"
        '
        'LblTBank
        '
        Me.LblTBank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTBank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTBank.ForeColor = System.Drawing.Color.Black
        Me.LblTBank.Location = New System.Drawing.Point(120, 7)
        Me.LblTBank.Name = "LblTBank"
        Me.LblTBank.Size = New System.Drawing.Size(85, 17)
        Me.LblTBank.TabIndex = 38
        Me.LblTBank.Text = "0"
        Me.LblTBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(7, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 16)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "Bank Balance"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripSeparator5, Me.ToolStripButton6, Me.ToolStripSeparator6, Me.ToolStripButton8, Me.ToolStripSeparator7, Me.ToolStripButton7, Me.ToolStripSeparator8, Me.ToolStripButton9, Me.ToolStripSeparator9, Me.ToolStripButton10, Me.ToolStripSeparator10, Me.ToolStripButton12, Me.ToolStripSeparator11, Me.ToolStripButton13, Me.ToolStripSeparator12, Me.ToolStripButton11, Me.ToolStripSeparator13, Me.ToolStripButton15, Me.ToolStripSeparator14, Me.ToolStripButton17, Me.ToolStripSeparator15, Me.ToolStripButton16, Me.ToolStripSeparator16, Me.ToolStripButton18, Me.ToolStripSeparator18, Me.ToolStripButton14, Me.HotkeyTool})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(798, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton1.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Ledger Accounts (Alt+P)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton3.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Account Schedule"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton2.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Opening Balance Entry"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton5.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "Pay-In-Slip Entry"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripButton4.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Cheque Entry"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.ToolTipText = "Cash Received Entry"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(28, 28)
    End Sub

End Class
End Namespace
