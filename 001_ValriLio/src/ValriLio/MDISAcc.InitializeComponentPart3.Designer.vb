Namespace ValriLio
Partial Class MDISAcc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDISAcc))
        Me.EXPORTTOITC4GOVTSHEETToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EXPORTTOITC4GOVTSHEETToolStripMenuItem.Text = "ITC-4 GOVT.SHEET"
        '
        'GST9DETAILToolStripMenuItem
        '
        Me.GST9DETAILToolStripMenuItem.Name = "GST9DETAILToolStripMenuItem"
        Me.GST9DETAILToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.GST9DETAILToolStripMenuItem.Text = "GST 9 - DETAIL "
        '
        'toolstripAnnualState
        '
        Me.toolstripAnnualState.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolstripAnnualState.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRIALBALANCEToolStripMenuItem, Me.ANNUALFINALSTATEMENTToolStripMenuItem, Me.ToolStripMenuItem11, Me.INTERESTCALCULATORToolStripMenuItem, Me.ACCOUNTBALANCELISTToolStripMenuItem, Me.ToolStripMenuItem39, Me.MONTHWISESUMMARYToolStripMenuItem, Me.ToolStripMenuItem40, Me.MONTHLYBANKSTATEMENTToolStripMenuItem, Me.MONTHLYCASHSTATEMENTToolStripMenuItem, Me.ToolStripMenuItem16, Me.TRADINGACToolStripMenuItem, Me.PROFITLOSSACToolStripMenuItem, Me.BALANCESHEETToolStripMenuItem, Me.DEPRECIATIONSTATEMENTToolStripMenuItem})
        Me.toolstripAnnualState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolstripAnnualState.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.toolstripAnnualState.Image = CType(resources.GetObject("toolstripAnnualState.Image"), System.Drawing.Image)
        Me.toolstripAnnualState.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.toolstripAnnualState.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolstripAnnualState.Margin = New System.Windows.Forms.Padding(2)
        Me.toolstripAnnualState.Name = "toolstripAnnualState"
        Me.toolstripAnnualState.Padding = New System.Windows.Forms.Padding(1)
        Me.toolstripAnnualState.ShowDropDownArrow = False
        Me.toolstripAnnualState.Size = New System.Drawing.Size(80, 22)
        Me.toolstripAnnualState.Text = "&STATEMENT"
        '
        'TRIALBALANCEToolStripMenuItem
        '
        Me.TRIALBALANCEToolStripMenuItem.Name = "TRIALBALANCEToolStripMenuItem"
        Me.TRIALBALANCEToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.TRIALBALANCEToolStripMenuItem.Text = "TRIAL BALANCE"
        '
        'ANNUALFINALSTATEMENTToolStripMenuItem
        '
        Me.ANNUALFINALSTATEMENTToolStripMenuItem.Name = "ANNUALFINALSTATEMENTToolStripMenuItem"
        Me.ANNUALFINALSTATEMENTToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ANNUALFINALSTATEMENTToolStripMenuItem.Text = "ANNUAL FINAL STATEMENT"
        Me.ANNUALFINALSTATEMENTToolStripMenuItem.ToolTipText = "Trading, Balance Sheet and P&L"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(224, 6)
        '
        'INTERESTCALCULATORToolStripMenuItem
        '
        Me.INTERESTCALCULATORToolStripMenuItem.Name = "INTERESTCALCULATORToolStripMenuItem"
        Me.INTERESTCALCULATORToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.INTERESTCALCULATORToolStripMenuItem.Text = "INTEREST CALCULATOR"
        '
        'ACCOUNTBALANCELISTToolStripMenuItem
        '
        Me.ACCOUNTBALANCELISTToolStripMenuItem.Name = "ACCOUNTBALANCELISTToolStripMenuItem"
        Me.ACCOUNTBALANCELISTToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ACCOUNTBALANCELISTToolStripMenuItem.Text = "ACCOUNT BALANCE LIST"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(224, 6)
        '
        'MONTHWISESUMMARYToolStripMenuItem
        '
        Me.MONTHWISESUMMARYToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MONTHWISESUMMARYToolStripMenuItem.BackgroundImage = My.Resources.Resources.label
        Me.MONTHWISESUMMARYToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MONTHWISESUMMARYToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MONTHWISESUMMARYToolStripMenuItem.Enabled = False
        Me.MONTHWISESUMMARYToolStripMenuItem.Name = "MONTHWISESUMMARYToolStripMenuItem"
        Me.MONTHWISESUMMARYToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.MONTHWISESUMMARYToolStripMenuItem.Text = "MONTHWISE SUMMARY"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(224, 6)
        '
        'MONTHLYBANKSTATEMENTToolStripMenuItem
        '
        Me.MONTHLYBANKSTATEMENTToolStripMenuItem.Name = "MONTHLYBANKSTATEMENTToolStripMenuItem"
        Me.MONTHLYBANKSTATEMENTToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.MONTHLYBANKSTATEMENTToolStripMenuItem.Text = "BANK STATEMENT"
        '
        'MONTHLYCASHSTATEMENTToolStripMenuItem
        '
        Me.MONTHLYCASHSTATEMENTToolStripMenuItem.Name = "MONTHLYCASHSTATEMENTToolStripMenuItem"
        Me.MONTHLYCASHSTATEMENTToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.MONTHLYCASHSTATEMENTToolStripMenuItem.Text = "CASH STATEMENT"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(224, 6)
        Me.ToolStripMenuItem16.Visible = False
        '
        'TRADINGACToolStripMenuItem
        '
        Me.TRADINGACToolStripMenuItem.Name = "TRADINGACToolStripMenuItem"
        Me.TRADINGACToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.TRADINGACToolStripMenuItem.Text = "TRADING A/C"
        Me.TRADINGACToolStripMenuItem.Visible = False
        '
        'PROFITLOSSACToolStripMenuItem
        '
        Me.PROFITLOSSACToolStripMenuItem.Name = "PROFITLOSSACToolStripMenuItem"
        Me.PROFITLOSSACToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.PROFITLOSSACToolStripMenuItem.Text = "PROFIT && LOSS A/C"
        Me.PROFITLOSSACToolStripMenuItem.Visible = False
        '
        'BALANCESHEETToolStripMenuItem
        '
        Me.BALANCESHEETToolStripMenuItem.Name = "BALANCESHEETToolStripMenuItem"
        Me.BALANCESHEETToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.BALANCESHEETToolStripMenuItem.Text = "BALANCE SHEET"
        Me.BALANCESHEETToolStripMenuItem.Visible = False
        '
        'DEPRECIATIONSTATEMENTToolStripMenuItem
        '
        Me.DEPRECIATIONSTATEMENTToolStripMenuItem.Name = "DEPRECIATIONSTATEMENTToolStripMenuItem"
        Me.DEPRECIATIONSTATEMENTToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.DEPRECIATIONSTATEMENTToolStripMenuItem.Text = "DEPRECIATION STATEMENT"
        Me.DEPRECIATIONSTATEMENTToolStripMenuItem.Visible = False
        '
        'ToolStripAnalysis
        '
        Me.ToolStripAnalysis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripAnalysis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CLOSINGBALANCEToolStripMenuItem, Me.ToolStripMenuItem34, Me.ToolStripMenuItem32, Me.ToolStripMenuItem7, Me.GSTINVOICEDATASALEToolStripMenuItem, Me.GSTINVOICEDATAPURCHASEToolStripMenuItem, Me.GSTGOODSANALYSISToolStripMenuItem, Me.GSTOUTSTANDINGSALESToolStripMenuItem, Me.GSTOUTSTANDINGPURCHASEToolStripMenuItem, Me.ToolStripMenuItem53, Me.INVOICEGOODSSUMMARYToolStripMenuItem, Me.SUPPLIERRATECOMPARISIONToolStripMenuItem})
        Me.ToolStripAnalysis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripAnalysis.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.ToolStripAnalysis.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripAnalysis.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripAnalysis.Name = "ToolStripAnalysis"
        Me.ToolStripAnalysis.Padding = New System.Windows.Forms.Padding(1)
        Me.ToolStripAnalysis.ShowDropDownArrow = False
        Me.ToolStripAnalysis.Size = New System.Drawing.Size(69, 22)
        Me.ToolStripAnalysis.Text = "ANALYSIS"
        '
        'CLOSINGBALANCEToolStripMenuItem
        '
        Me.CLOSINGBALANCEToolStripMenuItem.Name = "CLOSINGBALANCEToolStripMenuItem"
        Me.CLOSINGBALANCEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.CLOSINGBALANCEToolStripMenuItem.Text = "CLOSING BALANCE - LEDGER A/C"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(256, 6)
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem32.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem32.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem32.Enabled = False
        Me.ToolStripMenuItem32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(259, 22)
        Me.ToolStripMenuItem32.Text = "GST ANALYSIS"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(256, 6)
        '
        'GSTINVOICEDATASALEToolStripMenuItem
        '
        Me.GSTINVOICEDATASALEToolStripMenuItem.Name = "GSTINVOICEDATASALEToolStripMenuItem"
        Me.GSTINVOICEDATASALEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTINVOICEDATASALEToolStripMenuItem.Text = "GST INVOICE DATA - SALES"
        '
        'GSTINVOICEDATAPURCHASEToolStripMenuItem
        '
        Me.GSTINVOICEDATAPURCHASEToolStripMenuItem.Name = "GSTINVOICEDATAPURCHASEToolStripMenuItem"
        Me.GSTINVOICEDATAPURCHASEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTINVOICEDATAPURCHASEToolStripMenuItem.Text = "GST INVOICE DATA - PURCHASE"
        '
        'GSTGOODSANALYSISToolStripMenuItem
        '
        Me.GSTGOODSANALYSISToolStripMenuItem.Name = "GSTGOODSANALYSISToolStripMenuItem"
        Me.GSTGOODSANALYSISToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTGOODSANALYSISToolStripMenuItem.Text = "GST GOODS ANALYSIS"
        '
        'GSTOUTSTANDINGSALESToolStripMenuItem
        '
        Me.GSTOUTSTANDINGSALESToolStripMenuItem.Name = "GSTOUTSTANDINGSALESToolStripMenuItem"
        Me.GSTOUTSTANDINGSALESToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTOUTSTANDINGSALESToolStripMenuItem.Text = "GST OUTSTANDING - SALES"
        '
        'GSTOUTSTANDINGPURCHASEToolStripMenuItem
        '
        Me.GSTOUTSTANDINGPURCHASEToolStripMenuItem.Name = "GSTOUTSTANDINGPURCHASEToolStripMenuItem"
        Me.GSTOUTSTANDINGPURCHASEToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.GSTOUTSTANDINGPURCHASEToolStripMenuItem.Text = "GST OUTSTANDING - PURCHASE"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(256, 6)
        '
        'INVOICEGOODSSUMMARYToolStripMenuItem
        '
        Me.INVOICEGOODSSUMMARYToolStripMenuItem.Name = "INVOICEGOODSSUMMARYToolStripMenuItem"
        Me.INVOICEGOODSSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.INVOICEGOODSSUMMARYToolStripMenuItem.Text = "INVOICE GOODS SUMMARY"
        '
        'SUPPLIERRATECOMPARISIONToolStripMenuItem
        '
        Me.SUPPLIERRATECOMPARISIONToolStripMenuItem.Name = "SUPPLIERRATECOMPARISIONToolStripMenuItem"
        Me.SUPPLIERRATECOMPARISIONToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.SUPPLIERRATECOMPARISIONToolStripMenuItem.Text = "SUPPLIER RATE COMPARISION"
        '
        'IMPORTSToolStripButton1
        '
        Me.IMPORTSToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.IMPORTSToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IMPORTEXCELICICIBANKToolStripMenuItem, Me.IMPORTEXCELSETUPToolStripMenuItem, Me.ToolStripMenuItem17, Me.MASTERDATAToolStripMenuItem, Me.ToolStripMenuItem23, Me.IMPORTMASTERFROMEASYOFFICEToolStripMenuItem, Me.IMPORTMASTERFROMEASYVATToolStripMenuItem, Me.IMPORTMASTERFROMEASYGSTToolStripMenuItem, Me.ToolStripMenuItem54, Me.IMPORTGOODSMASTERToolStripMenuItem, Me.IMPORTCUSTOMERMASTERToolStripMenuItem, Me.IMPORTSUPPLIERMASTERToolStripMenuItem, Me.IMPORTGSTSALESINVOICEToolStripMenuItem, Me.IMPORTGSTPURCHASEINVOICEToolStripMenuItem, Me.ToolStripMenuItem57, Me.IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem})
        Me.IMPORTSToolStripButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPORTSToolStripButton1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.IMPORTSToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IMPORTSToolStripButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.IMPORTSToolStripButton1.Name = "IMPORTSToolStripButton1"
        Me.IMPORTSToolStripButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.IMPORTSToolStripButton1.ShowDropDownArrow = False
        Me.IMPORTSToolStripButton1.Size = New System.Drawing.Size(58, 22)
        Me.IMPORTSToolStripButton1.Text = "&IMPORT"
        '
        'IMPORTEXCELICICIBANKToolStripMenuItem
        '
        Me.IMPORTEXCELICICIBANKToolStripMenuItem.Name = "IMPORTEXCELICICIBANKToolStripMenuItem"
        Me.IMPORTEXCELICICIBANKToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTEXCELICICIBANKToolStripMenuItem.Text = "IMPORT EXCEL .CSV FILE"
        '
        'IMPORTEXCELSETUPToolStripMenuItem
        '
        Me.IMPORTEXCELSETUPToolStripMenuItem.Name = "IMPORTEXCELSETUPToolStripMenuItem"
        Me.IMPORTEXCELSETUPToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTEXCELSETUPToolStripMenuItem.Text = "SETUP - .CSV FILE"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(283, 6)
        '
        'MASTERDATAToolStripMenuItem
        '
        Me.MASTERDATAToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MASTERDATAToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MASTERDATAToolStripMenuItem.BackgroundImage = My.Resources.Resources.label
        Me.MASTERDATAToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MASTERDATAToolStripMenuItem.Enabled = False
        Me.MASTERDATAToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MASTERDATAToolStripMenuItem.Name = "MASTERDATAToolStripMenuItem"
        Me.MASTERDATAToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.MASTERDATAToolStripMenuItem.Text = "MASTER  DATA"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(283, 6)
        '
        'IMPORTMASTERFROMEASYOFFICEToolStripMenuItem
        '
        Me.IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Name = "IMPORTMASTERFROMEASYOFFICEToolStripMenuItem"
        Me.IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Text = "IMPORT MASTER FROM EASYOFFICE"
        '
        'IMPORTMASTERFROMEASYVATToolStripMenuItem
        '
        Me.IMPORTMASTERFROMEASYVATToolStripMenuItem.Name = "IMPORTMASTERFROMEASYVATToolStripMenuItem"
        Me.IMPORTMASTERFROMEASYVATToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTMASTERFROMEASYVATToolStripMenuItem.Text = "IMPORT MASTER FROM EASYVAT"
        Me.IMPORTMASTERFROMEASYVATToolStripMenuItem.Visible = False
        '
        'IMPORTMASTERFROMEASYGSTToolStripMenuItem
        '
        Me.IMPORTMASTERFROMEASYGSTToolStripMenuItem.Name = "IMPORTMASTERFROMEASYGSTToolStripMenuItem"
        Me.IMPORTMASTERFROMEASYGSTToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTMASTERFROMEASYGSTToolStripMenuItem.Text = "IMPORT MASTER FROM EASYGST"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(283, 6)
        '
        'IMPORTGOODSMASTERToolStripMenuItem
        '
        Me.IMPORTGOODSMASTERToolStripMenuItem.Name = "IMPORTGOODSMASTERToolStripMenuItem"
        Me.IMPORTGOODSMASTERToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTGOODSMASTERToolStripMenuItem.Text = "IMPORT GOODS MASTER"
        '
        'IMPORTCUSTOMERMASTERToolStripMenuItem
        '
        Me.IMPORTCUSTOMERMASTERToolStripMenuItem.Name = "IMPORTCUSTOMERMASTERToolStripMenuItem"
        Me.IMPORTCUSTOMERMASTERToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTCUSTOMERMASTERToolStripMenuItem.Text = "IMPORT CUSTOMER MASTER"
        '
        'IMPORTSUPPLIERMASTERToolStripMenuItem
        '
        Me.IMPORTSUPPLIERMASTERToolStripMenuItem.Name = "IMPORTSUPPLIERMASTERToolStripMenuItem"
        Me.IMPORTSUPPLIERMASTERToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTSUPPLIERMASTERToolStripMenuItem.Text = "IMPORT SUPPLIER MASTER"
        '
        'IMPORTGSTSALESINVOICEToolStripMenuItem
        '
        Me.IMPORTGSTSALESINVOICEToolStripMenuItem.Name = "IMPORTGSTSALESINVOICEToolStripMenuItem"
        Me.IMPORTGSTSALESINVOICEToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTGSTSALESINVOICEToolStripMenuItem.Text = "IMPORT GST SALES INVOICE"
        '
        'IMPORTGSTPURCHASEINVOICEToolStripMenuItem
        '
        Me.IMPORTGSTPURCHASEINVOICEToolStripMenuItem.Name = "IMPORTGSTPURCHASEINVOICEToolStripMenuItem"
        Me.IMPORTGSTPURCHASEINVOICEToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTGSTPURCHASEINVOICEToolStripMenuItem.Text = "IMPORT GST PURCHASE INVOICE"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(283, 6)
        '
        'IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem
        '
        Me.IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem.Name = "IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem"
        Me.IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem.Text = "IMPORT GSTR-2A GOVT.EXCEL SHEET"
        '
        'toolstripTools
        '
        Me.toolstripTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolstripTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem38, Me.SOFTWARESETUPToolStripMenuItem, Me.ToolStripSeparator34, Me.ToolStripMenuItem28, Me.ToolStripSeparator33, Me.CALCULATORToolStripMenuItem, Me.PDFSIGNERToolStripMenuItem, Me.MAILMERGEToolStripMenuItem, Me.REPORTMANAGERToolStripMenuItem, Me.ENVELOPEPRINTINGToolStripMenuItem, Me.ENTRYSECURITYToolStripMenuItem, Me.PRINTERSETUPToolStripMenuItem, Me.ToolStripMenuItem18, Me.ToolStripMenuItem64, Me.ToolStripMenuItem41, Me.MERGEACCOUNTToolStripMenuItem, Me.MERGEGOODSToolStripMenuItem, Me.SCHEDULETOSCHEDULEToolStripMenuItem, Me.MOVEACCOUNTToolStripMenuItem, Me.ToolStripMenuItem12, Me.ToolStripMenuItem33, Me.ToolStripMenuItem20, Me.CFPREVBALANCESToolStripMenuItem, Me.AUTOENTRYToolStripMenuItem, Me.DEPRECAITIONTOOLToolStripMenuItem, Me.JOBCARDToolStripMenuItem, Me.EINVOICEToolStripMenuItem, Me.EWBToolStripMenuItem, Me.ToolStripSeparator36, Me.ToolStripMenuItem30, Me.ToolStripMenuItem15, Me.BALANCEVERIFIERToolStripMenuItem, Me.DATARECTIFIERToolStripMenuItem, Me.MASTERDATARECTIFYToolStripMenuItem, Me.VERIFYLEDGERWITHBANKBOOKToolStripMenuItem, Me.ToolStripSeparator35})
        Me.toolstripTools.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolstripTools.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.toolstripTools.Image = CType(resources.GetObject("toolstripTools.Image"), System.Drawing.Image)
        Me.toolstripTools.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.toolstripTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolstripTools.Margin = New System.Windows.Forms.Padding(2)
        Me.toolstripTools.Name = "toolstripTools"
        Me.toolstripTools.Padding = New System.Windows.Forms.Padding(1)
        Me.toolstripTools.ShowDropDownArrow = False
        Me.toolstripTools.Size = New System.Drawing.Size(53, 22)
        Me.toolstripTools.Text = "T&OOLS"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(266, 22)
        Me.ToolStripMenuItem38.Text = "GST SETUP"
        '
        'SOFTWARESETUPToolStripMenuItem
        '
        Me.SOFTWARESETUPToolStripMenuItem.Name = "SOFTWARESETUPToolStripMenuItem"
        Me.SOFTWARESETUPToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SOFTWARESETUPToolStripMenuItem.Text = "SOFTWARE SETUP"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(263, 6)
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem28.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem28.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem28.Enabled = False
        Me.ToolStripMenuItem28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(266, 22)
        Me.ToolStripMenuItem28.Text = "GENERAL TOOLS"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(263, 6)
        '
        'CALCULATORToolStripMenuItem
        '
        Me.CALCULATORToolStripMenuItem.Name = "CALCULATORToolStripMenuItem"
        Me.CALCULATORToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.CALCULATORToolStripMenuItem.Text = "CALCULATOR"
        '
        'PDFSIGNERToolStripMenuItem
        '
        Me.PDFSIGNERToolStripMenuItem.Name = "PDFSIGNERToolStripMenuItem"
        Me.PDFSIGNERToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.PDFSIGNERToolStripMenuItem.Text = "PDF SIGNER"
        '
        'MAILMERGEToolStripMenuItem
        '
        Me.MAILMERGEToolStripMenuItem.Name = "MAILMERGEToolStripMenuItem"
        Me.MAILMERGEToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MAILMERGEToolStripMenuItem.Text = "e-MAIL MANAGER"
        '
        'REPORTMANAGERToolStripMenuItem
        '
        Me.REPORTMANAGERToolStripMenuItem.Name = "REPORTMANAGERToolStripMenuItem"
        Me.REPORTMANAGERToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.REPORTMANAGERToolStripMenuItem.Text = "REPORT MANAGER"
        '
        'ENVELOPEPRINTINGToolStripMenuItem
        '
        Me.ENVELOPEPRINTINGToolStripMenuItem.Name = "ENVELOPEPRINTINGToolStripMenuItem"
        Me.ENVELOPEPRINTINGToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ENVELOPEPRINTINGToolStripMenuItem.Text = "ENVELOPE PRINTING"
        '
        'ENTRYSECURITYToolStripMenuItem
        '
        Me.ENTRYSECURITYToolStripMenuItem.Name = "ENTRYSECURITYToolStripMenuItem"
        Me.ENTRYSECURITYToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ENTRYSECURITYToolStripMenuItem.Text = "SECURE YOUR DATA ENTRY"
        '
        'PRINTERSETUPToolStripMenuItem
        '
        Me.PRINTERSETUPToolStripMenuItem.Name = "PRINTERSETUPToolStripMenuItem"
        Me.PRINTERSETUPToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.PRINTERSETUPToolStripMenuItem.Text = "PRINTER SETUP"
        Me.PRINTERSETUPToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(263, 6)
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem64.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem64.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem64.Enabled = False
        Me.ToolStripMenuItem64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(266, 22)
        Me.ToolStripMenuItem64.Text = "MERGE TOOLS"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(263, 6)
        '
        'MERGEACCOUNTToolStripMenuItem
        '
        Me.MERGEACCOUNTToolStripMenuItem.Name = "MERGEACCOUNTToolStripMenuItem"
        Me.MERGEACCOUNTToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MERGEACCOUNTToolStripMenuItem.Text = "MERGE ACCOUNT"
        '
        'MERGEGOODSToolStripMenuItem
        '
        Me.MERGEGOODSToolStripMenuItem.Name = "MERGEGOODSToolStripMenuItem"
        Me.MERGEGOODSToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MERGEGOODSToolStripMenuItem.Text = "MERGE GOODS"
        '
        'SCHEDULETOSCHEDULEToolStripMenuItem
        '
        Me.SCHEDULETOSCHEDULEToolStripMenuItem.Name = "SCHEDULETOSCHEDULEToolStripMenuItem"
        Me.SCHEDULETOSCHEDULEToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SCHEDULETOSCHEDULEToolStripMenuItem.Text = "SCHEDULE TO SCHEDULE"
        '
        'MOVEACCOUNTToolStripMenuItem
        '
        Me.MOVEACCOUNTToolStripMenuItem.Name = "MOVEACCOUNTToolStripMenuItem"
        Me.MOVEACCOUNTToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MOVEACCOUNTToolStripMenuItem.Text = "MOVE ACCOUNT "
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(263, 6)
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem33.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem33.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem33.Enabled = False
        Me.ToolStripMenuItem33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(266, 22)
        Me.ToolStripMenuItem33.Text = "ACCOUNT TOOLS"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(263, 6)
        '
        'CFPREVBALANCESToolStripMenuItem
        '
        Me.CFPREVBALANCESToolStripMenuItem.Name = "CFPREVBALANCESToolStripMenuItem"
        Me.CFPREVBALANCESToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.CFPREVBALANCESToolStripMenuItem.Text = "B/F PREVIOUS FY BALANCES"
        '
        'AUTOENTRYToolStripMenuItem
        '
        Me.AUTOENTRYToolStripMenuItem.Name = "AUTOENTRYToolStripMenuItem"
        Me.AUTOENTRYToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.AUTOENTRYToolStripMenuItem.Text = "AUTO-ENTRY"
        '
        'DEPRECAITIONTOOLToolStripMenuItem
        '
        Me.DEPRECAITIONTOOLToolStripMenuItem.Name = "DEPRECAITIONTOOLToolStripMenuItem"
        Me.DEPRECAITIONTOOLToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.DEPRECAITIONTOOLToolStripMenuItem.Text = "DEPRECIATION TOOL"
        '
        'JOBCARDToolStripMenuItem
        '
        Me.JOBCARDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JOBENTRYToolStripMenuItem, Me.JOBANALYSISToolStripMenuItem})
        Me.JOBCARDToolStripMenuItem.Name = "JOBCARDToolStripMenuItem"
        Me.JOBCARDToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.JOBCARDToolStripMenuItem.Text = "JOB CARD"
        '
        'JOBENTRYToolStripMenuItem
        '
        Me.JOBENTRYToolStripMenuItem.Name = "JOBENTRYToolStripMenuItem"
        Me.JOBENTRYToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.JOBENTRYToolStripMenuItem.Text = "JOB ENTRY"
        '
        'JOBANALYSISToolStripMenuItem
        '
        Me.JOBANALYSISToolStripMenuItem.Name = "JOBANALYSISToolStripMenuItem"
        Me.JOBANALYSISToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.JOBANALYSISToolStripMenuItem.Text = "JOB ANALYSIS"
        '
        'EINVOICEToolStripMenuItem
        '
        Me.EINVOICEToolStripMenuItem.Name = "EINVOICEToolStripMenuItem"
        Me.EINVOICEToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.EINVOICEToolStripMenuItem.Text = "E-INVOICING"
        '
        'EWBToolStripMenuItem
        '
        Me.EWBToolStripMenuItem.Name = "EWBToolStripMenuItem"
        Me.EWBToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.EWBToolStripMenuItem.Text = "EWB"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(263, 6)
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem30.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem30.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem30.Enabled = False
        Me.ToolStripMenuItem30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(266, 22)
        Me.ToolStripMenuItem30.Text = "RECTIFICATION TOOLS"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(263, 6)
        '
        'BALANCEVERIFIERToolStripMenuItem
        '
        Me.BALANCEVERIFIERToolStripMenuItem.Name = "BALANCEVERIFIERToolStripMenuItem"
        Me.BALANCEVERIFIERToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.BALANCEVERIFIERToolStripMenuItem.Text = "BALANCE VERIFIER"
        '
        'DATARECTIFIERToolStripMenuItem
        '
        Me.DATARECTIFIERToolStripMenuItem.Name = "DATARECTIFIERToolStripMenuItem"
        Me.DATARECTIFIERToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.DATARECTIFIERToolStripMenuItem.Text = "DATA RECTIFIER"
        '
        'MASTERDATARECTIFYToolStripMenuItem
        '
        Me.MASTERDATARECTIFYToolStripMenuItem.Name = "MASTERDATARECTIFYToolStripMenuItem"
        Me.MASTERDATARECTIFYToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MASTERDATARECTIFYToolStripMenuItem.Text = "MASTER DATA RECTIFY"
        '
        'VERIFYLEDGERWITHBANKBOOKToolStripMenuItem
        '
        Me.VERIFYLEDGERWITHBANKBOOKToolStripMenuItem.Name = "VERIFYLEDGERWITHBANKBOOKToolStripMenuItem"
        Me.VERIFYLEDGERWITHBANKBOOKToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.VERIFYLEDGERWITHBANKBOOKToolStripMenuItem.Text = "VERIFY LEDGER WITH BANK BOOK"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(263, 6)
        '
        'ToolStripOnline
        '
        Me.ToolStripOnline.AccessibleName = ""
        Me.ToolStripOnline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripOnline.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem59, Me.ToolStripSeparator26, Me.GSTDUEDATEToolStripMenuItem, Me.GSTRETURNSUMMARYToolStripMenuItem, Me.ToolStripMenuItem58, Me.ToolStripMenuItem60, Me.ToolStripSeparator25, Me.ONLINEDATACOLLECTIONToolStripMenuItem, Me.RETRUNSTATUSToolStripMenuItem, Me.FORM26ASToolStripMenuItem, Me.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem, Me.ToolStripSeparator27, Me.ToolStripMenuItem61, Me.ToolStripSeparator28, Me.EINVOICEToolStripMenuItem2, Me.EWAYBILLToolStripMenuItem})
        Me.ToolStripOnline.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripOnline.ForeColor = System.Drawing.Color.DarkViolet
        Me.ToolStripOnline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripOnline.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripOnline.Name = "ToolStripOnline"
        Me.ToolStripOnline.Padding = New System.Windows.Forms.Padding(1)
        Me.ToolStripOnline.ShowDropDownArrow = False
        Me.ToolStripOnline.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripOnline.Text = "ONLINE"
        Me.ToolStripOnline.ToolTipText = "ONLINE DATA COLLECTION"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem59.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem59.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem59.Enabled = False
        Me.ToolStripMenuItem59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(290, 22)
        Me.ToolStripMenuItem59.Text = "GST"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(287, 6)
        '
        'GSTDUEDATEToolStripMenuItem
        '
        Me.GSTDUEDATEToolStripMenuItem.Name = "GSTDUEDATEToolStripMenuItem"
        Me.GSTDUEDATEToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.GSTDUEDATEToolStripMenuItem.Text = "GST RETURN PERIOD && DUE DATE "
        '
        'GSTRETURNSUMMARYToolStripMenuItem
        '
        Me.GSTRETURNSUMMARYToolStripMenuItem.Name = "GSTRETURNSUMMARYToolStripMenuItem"
        Me.GSTRETURNSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.GSTRETURNSUMMARYToolStripMenuItem.Text = "GST RETURN SUMMARY"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(287, 6)
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem60.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem60.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem60.Enabled = False
        Me.ToolStripMenuItem60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(290, 22)
        Me.ToolStripMenuItem60.Text = "INCOME TAX"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(287, 6)
        '
        'ONLINEDATACOLLECTIONToolStripMenuItem
        '
        Me.ONLINEDATACOLLECTIONToolStripMenuItem.Name = "ONLINEDATACOLLECTIONToolStripMenuItem"
        Me.ONLINEDATACOLLECTIONToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ONLINEDATACOLLECTIONToolStripMenuItem.Text = "ONLINE DATA COLLECTION"
        '
        'RETRUNSTATUSToolStripMenuItem
        '
        Me.RETRUNSTATUSToolStripMenuItem.Name = "RETRUNSTATUSToolStripMenuItem"
        Me.RETRUNSTATUSToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.RETRUNSTATUSToolStripMenuItem.Text = "ITR RETRUN STATUS"
        '
        'FORM26ASToolStripMenuItem
        '
        Me.FORM26ASToolStripMenuItem.Name = "FORM26ASToolStripMenuItem"
        Me.FORM26ASToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.FORM26ASToolStripMenuItem.Text = "FORM 26AS (TDS/TCS/TAX PAYMENT)"
        '
        'ANNUALINCOMESTATEMENTAISTISToolStripMenuItem
        '
        Me.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.Name = "ANNUALINCOMESTATEMENTAISTISToolStripMenuItem"
        Me.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.Text = "ANNUAL INCOME STATEMENT (AIS/TIS)"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(287, 6)
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem61.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem61.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem61.Enabled = False
        Me.ToolStripMenuItem61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(290, 22)
        Me.ToolStripMenuItem61.Text = "ACCOUNT"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(287, 6)
        '
        'EINVOICEToolStripMenuItem2
        '
        Me.EINVOICEToolStripMenuItem2.Name = "EINVOICEToolStripMenuItem2"
        Me.EINVOICEToolStripMenuItem2.Size = New System.Drawing.Size(290, 22)
        Me.EINVOICEToolStripMenuItem2.Text = "E-INVOICE"
        '
        'EWAYBILLToolStripMenuItem
        '
        Me.EWAYBILLToolStripMenuItem.Name = "EWAYBILLToolStripMenuItem"
        Me.EWAYBILLToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.EWAYBILLToolStripMenuItem.Text = "E-WAY BILL"
        '
        'toolstripMaintenance
        '
        Me.toolstripMaintenance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolstripMaintenance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GOODSONLINEToolStripMenuItem, Me.OPENINGGOODSENTRYToolStripMenuItem, Me.ToolStripMenuItem9, Me.PURCHASEINVOICEToolStripMenuItem, Me.SALESINVOICEToolStripMenuItem, Me.ToolStripMenuItem4, Me.PURCHASERETURNToolStripMenuItem, Me.SALESRETURNToolStripMenuItem, Me.DEBITNOTEToolStripMenuItem, Me.CREDITNOTEToolStripMenuItem, Me.ToolStripMenuItem8, Me.PURCHASEREGISTERToolStripMenuItem, Me.SALESREGISTERToolStripMenuItem, Me.OUTSTANDINGREGISTERToolStripMenuItem, Me.STOCKREPORTSTRADERToolStripMenuItem, Me.VATREGISTERPURCHToolStripMenuItem, Me.VATREGISTERSALESToolStripMenuItem, Me.SERVICETAXREGISTERToolStripMenuItem, Me.ToolStripMenuItem19, Me.MONTHLYPURCHASESALESToolStripMenuItem, Me.SERVICETAXSUMMARYToolStripMenuItem, Me.VATSUMMARYToolStripMenuItem, Me.VATSERVICETAXSUMMARYToolStripMenuItem, Me.VATCSVRETURNToolStripMenuItem, Me.ToolStripMenuItem36, Me.ToolStripMenuItem35, Me.ToolStripMenuItem37, Me.SALESINVOICEDATAToolStripMenuItem, Me.PURCHASEINVOICEDATAToolStripMenuItem, Me.OUTSTANDINGSALESToolStripMenuItem, Me.OUTSTANDINGPURCHASEToolStripMenuItem, Me.PRICELISTOFGOODSToolStripMenuItem})
        Me.toolstripMaintenance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolstripMaintenance.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.toolstripMaintenance.Image = CType(resources.GetObject("toolstripMaintenance.Image"), System.Drawing.Image)
        Me.toolstripMaintenance.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.toolstripMaintenance.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolstripMaintenance.Margin = New System.Windows.Forms.Padding(2)
        Me.toolstripMaintenance.Name = "toolstripMaintenance"
        Me.toolstripMaintenance.Padding = New System.Windows.Forms.Padding(1)
        Me.toolstripMaintenance.ShowDropDownArrow = False
        Me.toolstripMaintenance.Size = New System.Drawing.Size(63, 21)
        Me.toolstripMaintenance.Text = "&PRE-GST"
        Me.toolstripMaintenance.Visible = False
        '
        'GOODSONLINEToolStripMenuItem
        '
        Me.GOODSONLINEToolStripMenuItem.Name = "GOODSONLINEToolStripMenuItem"
        Me.GOODSONLINEToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.GOODSONLINEToolStripMenuItem.Text = "GOODS BALANCE"
        '
        'OPENINGGOODSENTRYToolStripMenuItem
        '
        Me.OPENINGGOODSENTRYToolStripMenuItem.Name = "OPENINGGOODSENTRYToolStripMenuItem"
        Me.OPENINGGOODSENTRYToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.OPENINGGOODSENTRYToolStripMenuItem.Text = "OPENING GOODS ENTRY"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(243, 6)
        '
        'PURCHASEINVOICEToolStripMenuItem
        '
        Me.PURCHASEINVOICEToolStripMenuItem.Name = "PURCHASEINVOICEToolStripMenuItem"
        Me.PURCHASEINVOICEToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.PURCHASEINVOICEToolStripMenuItem.Text = "PURCHASE INVOICE"
        '
        'SALESINVOICEToolStripMenuItem
        '
        Me.SALESINVOICEToolStripMenuItem.Name = "SALESINVOICEToolStripMenuItem"
        Me.SALESINVOICEToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SALESINVOICEToolStripMenuItem.Text = "SALES INVOICE"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(243, 6)
        '
        'PURCHASERETURNToolStripMenuItem
        '
        Me.PURCHASERETURNToolStripMenuItem.Name = "PURCHASERETURNToolStripMenuItem"
        Me.PURCHASERETURNToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.PURCHASERETURNToolStripMenuItem.Text = "PURCHASE RETURN"
        '
        'SALESRETURNToolStripMenuItem
        '
        Me.SALESRETURNToolStripMenuItem.Name = "SALESRETURNToolStripMenuItem"
        Me.SALESRETURNToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SALESRETURNToolStripMenuItem.Text = "SALES RETURN"
        '
        'DEBITNOTEToolStripMenuItem
        '
        Me.DEBITNOTEToolStripMenuItem.Name = "DEBITNOTEToolStripMenuItem"
        Me.DEBITNOTEToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.DEBITNOTEToolStripMenuItem.Text = "DEBIT NOTE"
        '
        'CREDITNOTEToolStripMenuItem
        '
        Me.CREDITNOTEToolStripMenuItem.Name = "CREDITNOTEToolStripMenuItem"
        Me.CREDITNOTEToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.CREDITNOTEToolStripMenuItem.Text = "CREDIT NOTE"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(243, 6)
        '
        'PURCHASEREGISTERToolStripMenuItem
        '
        Me.PURCHASEREGISTERToolStripMenuItem.Name = "PURCHASEREGISTERToolStripMenuItem"
        Me.PURCHASEREGISTERToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.PURCHASEREGISTERToolStripMenuItem.Text = "PURCHASE REGISTER"
        '
        'SALESREGISTERToolStripMenuItem
        '
        Me.SALESREGISTERToolStripMenuItem.Name = "SALESREGISTERToolStripMenuItem"
        Me.SALESREGISTERToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SALESREGISTERToolStripMenuItem.Text = "SALES REGISTER"
        '
        'OUTSTANDINGREGISTERToolStripMenuItem
        '
        Me.OUTSTANDINGREGISTERToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PURCHASEToolStripMenuItem, Me.SALESToolStripMenuItem})
        Me.OUTSTANDINGREGISTERToolStripMenuItem.Name = "OUTSTANDINGREGISTERToolStripMenuItem"
        Me.OUTSTANDINGREGISTERToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.OUTSTANDINGREGISTERToolStripMenuItem.Text = "OUTSTANDING REGISTER"
        '
        'PURCHASEToolStripMenuItem
        '
        Me.PURCHASEToolStripMenuItem.Name = "PURCHASEToolStripMenuItem"
        Me.PURCHASEToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.PURCHASEToolStripMenuItem.Text = "PURCHASE"
        '
        'SALESToolStripMenuItem
        '
        Me.SALESToolStripMenuItem.Name = "SALESToolStripMenuItem"
        Me.SALESToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.SALESToolStripMenuItem.Text = "SALES"
        '
        'STOCKREPORTSTRADERToolStripMenuItem
        '
        Me.STOCKREPORTSTRADERToolStripMenuItem.Name = "STOCKREPORTSTRADERToolStripMenuItem"
        Me.STOCKREPORTSTRADERToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.STOCKREPORTSTRADERToolStripMenuItem.Text = "STOCK REPORTS - TRADER"
        '
        'VATREGISTERPURCHToolStripMenuItem
        '
        Me.VATREGISTERPURCHToolStripMenuItem.Name = "VATREGISTERPURCHToolStripMenuItem"
        Me.VATREGISTERPURCHToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.VATREGISTERPURCHToolStripMenuItem.Text = "VAT REGISTER - PURCH"
        '
        'VATREGISTERSALESToolStripMenuItem
        '
        Me.VATREGISTERSALESToolStripMenuItem.Name = "VATREGISTERSALESToolStripMenuItem"
        Me.VATREGISTERSALESToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.VATREGISTERSALESToolStripMenuItem.Text = "VAT REGISTER - SALES"
        '
        'SERVICETAXREGISTERToolStripMenuItem
        '
        Me.SERVICETAXREGISTERToolStripMenuItem.Name = "SERVICETAXREGISTERToolStripMenuItem"
        Me.SERVICETAXREGISTERToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SERVICETAXREGISTERToolStripMenuItem.Text = "SERVICE TAX REGISTER"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(243, 6)
        '
        'MONTHLYPURCHASESALESToolStripMenuItem
        '
        Me.MONTHLYPURCHASESALESToolStripMenuItem.Name = "MONTHLYPURCHASESALESToolStripMenuItem"
        Me.MONTHLYPURCHASESALESToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.MONTHLYPURCHASESALESToolStripMenuItem.Text = "PURCHASE / SALES"
        '
        'SERVICETAXSUMMARYToolStripMenuItem
        '
        Me.SERVICETAXSUMMARYToolStripMenuItem.Name = "SERVICETAXSUMMARYToolStripMenuItem"
        Me.SERVICETAXSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SERVICETAXSUMMARYToolStripMenuItem.Text = "SERVICE TAX SUMMARY"
        '
        'VATSUMMARYToolStripMenuItem
        '
        Me.VATSUMMARYToolStripMenuItem.Name = "VATSUMMARYToolStripMenuItem"
        Me.VATSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.VATSUMMARYToolStripMenuItem.Text = "VAT SUMMARY"
        '
        'VATSERVICETAXSUMMARYToolStripMenuItem
        '
        Me.VATSERVICETAXSUMMARYToolStripMenuItem.Name = "VATSERVICETAXSUMMARYToolStripMenuItem"
        Me.VATSERVICETAXSUMMARYToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.VATSERVICETAXSUMMARYToolStripMenuItem.Text = "VAT && SERVICE TAX SUMMARY"
        '
        'VATCSVRETURNToolStripMenuItem
        '
        Me.VATCSVRETURNToolStripMenuItem.Name = "VATCSVRETURNToolStripMenuItem"
        Me.VATCSVRETURNToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.VATCSVRETURNToolStripMenuItem.Text = "VAT CSV RETURN"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(243, 6)
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem35.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem35.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem35.Enabled = False
        Me.ToolStripMenuItem35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(246, 22)
        Me.ToolStripMenuItem35.Text = "ANALYSIS"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(243, 6)
        '
        'SALESINVOICEDATAToolStripMenuItem
        '
        Me.SALESINVOICEDATAToolStripMenuItem.Name = "SALESINVOICEDATAToolStripMenuItem"
        Me.SALESINVOICEDATAToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.SALESINVOICEDATAToolStripMenuItem.Text = "INVOICE DATA - SALES "
        '
        'PURCHASEINVOICEDATAToolStripMenuItem
        '
        Me.PURCHASEINVOICEDATAToolStripMenuItem.Name = "PURCHASEINVOICEDATAToolStripMenuItem"
        Me.PURCHASEINVOICEDATAToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.PURCHASEINVOICEDATAToolStripMenuItem.Text = "INVOICE DATA - PURCHASE "
        '
        'OUTSTANDINGSALESToolStripMenuItem
        '
        Me.OUTSTANDINGSALESToolStripMenuItem.Name = "OUTSTANDINGSALESToolStripMenuItem"
        Me.OUTSTANDINGSALESToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.OUTSTANDINGSALESToolStripMenuItem.Text = "OUTSTANDING - SALES"
        '
        'OUTSTANDINGPURCHASEToolStripMenuItem
        '
        Me.OUTSTANDINGPURCHASEToolStripMenuItem.Name = "OUTSTANDINGPURCHASEToolStripMenuItem"
        Me.OUTSTANDINGPURCHASEToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.OUTSTANDINGPURCHASEToolStripMenuItem.Text = "OUTSTANDING - PURCHASE"
        '
        'PRICELISTOFGOODSToolStripMenuItem
        '
        Me.PRICELISTOFGOODSToolStripMenuItem.Name = "PRICELISTOFGOODSToolStripMenuItem"
        Me.PRICELISTOFGOODSToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.PRICELISTOFGOODSToolStripMenuItem.Text = "PRICE LIST OF GOODS"
        Me.PRICELISTOFGOODSToolStripMenuItem.Visible = False
        '
        'PnlButtons
        '
        Me.PnlButtons.BackColor = System.Drawing.Color.White
        Me.PnlButtons.Controls.Add(Me.btnSoftwareVideo)
        Me.PnlButtons.Controls.Add(Me.btnSoftwareHelp)
        Me.PnlButtons.Controls.Add(Me.pnlQuickEntry)
        Me.PnlButtons.Controls.Add(Me.TabControl1)
        Me.PnlButtons.Controls.Add(Me.lblUsrName)
        Me.PnlButtons.Controls.Add(Me.ChkOldYrDue)
        Me.PnlButtons.Controls.Add(Me.btnNoteWriter)
        Me.PnlButtons.Controls.Add(Me.btnStateCode)
        Me.PnlButtons.Controls.Add(Me.tMenu)
        Me.PnlButtons.Controls.Add(Me.btnRefereAFrnd)
        Me.PnlButtons.Controls.Add(Me.btnChangeYear)
        Me.PnlButtons.Controls.Add(Me.btnQry)
        Me.PnlButtons.Controls.Add(Me.btnLC)
        Me.PnlButtons.Controls.Add(Me.btnSugg)
        Me.PnlButtons.Controls.Add(Me.PnlDetail)
        Me.PnlButtons.Controls.Add(Me.ToolStrip1)
        Me.PnlButtons.Controls.Add(Me.Label5)
        Me.PnlButtons.Controls.Add(Me.Label3)
        Me.PnlButtons.Controls.Add(Me.pnlHotKey)
        Me.PnlButtons.Controls.Add(Me.btnGSTCalc)
        Me.PnlButtons.Controls.Add(Me.lblVersion)
        Me.PnlButtons.Controls.Add(Me.PnlPSCashCr)
        Me.PnlButtons.Location = New System.Drawing.Point(0, 84)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(798, 488)
        Me.PnlButtons.TabIndex = 32
        '
        'btnSoftwareVideo
        '
        Me.btnSoftwareVideo.AutoSize = True
        Me.btnSoftwareVideo.BackColor = System.Drawing.Color.White
        Me.btnSoftwareVideo.FlatAppearance.BorderSize = 0
        Me.btnSoftwareVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftwareVideo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSoftwareVideo.ForeColor = System.Drawing.Color.Indigo
        Me.btnSoftwareVideo.Location = New System.Drawing.Point(413, 456)
        Me.btnSoftwareVideo.Name = "btnSoftwareVideo"
        Me.btnSoftwareVideo.Size = New System.Drawing.Size(52, 24)
        Me.btnSoftwareVideo.TabIndex = 601
        Me.btnSoftwareVideo.TabStop = False
        Me.btnSoftwareVideo.Text = "Video"
        Me.btnSoftwareVideo.UseCompatibleTextRendering = True
        Me.btnSoftwareVideo.UseVisualStyleBackColor = False
        '
        'btnSoftwareHelp
        '
        Me.btnSoftwareHelp.AutoSize = True
        Me.btnSoftwareHelp.BackColor = System.Drawing.Color.White
        Me.btnSoftwareHelp.FlatAppearance.BorderSize = 0
        Me.btnSoftwareHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftwareHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSoftwareHelp.ForeColor = System.Drawing.Color.Purple
        Me.btnSoftwareHelp.Location = New System.Drawing.Point(353, 456)
        Me.btnSoftwareHelp.Name = "btnSoftwareHelp"
        Me.btnSoftwareHelp.Size = New System.Drawing.Size(53, 24)
        Me.btnSoftwareHelp.TabIndex = 600
        Me.btnSoftwareHelp.TabStop = False
        Me.btnSoftwareHelp.Text = "Tutorial"
        Me.btnSoftwareHelp.UseCompatibleTextRendering = True
        Me.btnSoftwareHelp.UseVisualStyleBackColor = False
        '
        'pnlQuickEntry
        '
        Me.pnlQuickEntry.BackColor = System.Drawing.Color.White
        Me.pnlQuickEntry.Controls.Add(Me.Label57)
        Me.pnlQuickEntry.Controls.Add(Me.Label59)
        Me.pnlQuickEntry.Controls.Add(Me.Label60)
        Me.pnlQuickEntry.Controls.Add(Me.Label61)
        Me.pnlQuickEntry.Controls.Add(Me.Label62)
        Me.pnlQuickEntry.Controls.Add(Me.Label64)
        Me.pnlQuickEntry.Controls.Add(Me.Label65)
        Me.pnlQuickEntry.Controls.Add(Me.Label68)
        Me.pnlQuickEntry.Controls.Add(Me.Label69)
        Me.pnlQuickEntry.Controls.Add(Me.Label70)
        Me.pnlQuickEntry.Controls.Add(Me.Label73)
        Me.pnlQuickEntry.Controls.Add(Me.Label75)
        Me.pnlQuickEntry.Controls.Add(Me.Label76)
        Me.pnlQuickEntry.Controls.Add(Me.Label77)
        Me.pnlQuickEntry.Controls.Add(Me.Label78)
        Me.pnlQuickEntry.Location = New System.Drawing.Point(20, 99)
        Me.pnlQuickEntry.Name = "pnlQuickEntry"
        Me.pnlQuickEntry.Size = New System.Drawing.Size(122, 150)
        Me.pnlQuickEntry.TabIndex = 413
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Snow
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label57.Location = New System.Drawing.Point(0, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(122, 20)
        Me.Label57.TabIndex = 411
        Me.Label57.Text = "QUICK ENTRY"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Snow
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label59.Location = New System.Drawing.Point(2, 22)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(32, 14)
        Me.Label59.TabIndex = 390
        Me.Label59.Text = "Alt+1"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Snow
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label60.Location = New System.Drawing.Point(2, 130)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(32, 14)
        Me.Label60.TabIndex = 409
        Me.Label60.Text = "Alt+7"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Snow
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label61.Location = New System.Drawing.Point(2, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 14)
        Me.Label61.TabIndex = 392
        Me.Label61.Text = "Alt+2"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Snow
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label62.Location = New System.Drawing.Point(2, 58)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(32, 14)
        Me.Label62.TabIndex = 393
        Me.Label62.Text = "Alt+3"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Snow
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label64.Location = New System.Drawing.Point(2, 76)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(32, 14)
        Me.Label64.TabIndex = 394
        Me.Label64.Text = "Alt+4"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Snow
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label65.Location = New System.Drawing.Point(2, 94)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(32, 14)
        Me.Label65.TabIndex = 395
        Me.Label65.Text = "Alt+5"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Snow
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label68.Location = New System.Drawing.Point(2, 112)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(32, 14)
        Me.Label68.TabIndex = 401
        Me.Label68.Text = "Alt+6"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Snow
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.DimGray
        Me.Label69.Location = New System.Drawing.Point(34, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(72, 14)
        Me.Label69.TabIndex = 396
        Me.Label69.Text = "Cheque Entry"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Snow
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.DimGray
        Me.Label70.Location = New System.Drawing.Point(34, 130)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(86, 14)
        Me.Label70.TabIndex = 410
        Me.Label70.Text = "Journal Voucher"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Snow
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.DimGray
        Me.Label73.Location = New System.Drawing.Point(34, 40)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(58, 14)
        Me.Label73.TabIndex = 397
        Me.Label73.Text = "Pay-in-Slip"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Snow
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.DimGray
    End Sub

End Class
End Namespace
