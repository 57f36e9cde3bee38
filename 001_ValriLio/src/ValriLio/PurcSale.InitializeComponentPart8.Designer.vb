Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurcSale))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgS7
        '
        Me.DgS7.Name = "DgS7"
        Me.DgS7.ReadOnly = True
        Me.DgS7.Width = 64
        '
        'DgS8
        '
        Me.DgS8.DataPropertyName = "S8"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgS8.HeaderText = "SBC Value"
        Me.DgS8.Name = "DgS8"
        Me.DgS8.ReadOnly = True
        Me.DgS8.Width = 83
        '
        'DgS9
        '
        Me.DgS9.DataPropertyName = "S9"
        Me.DgS9.HeaderText = "KKC %"
        Me.DgS9.Name = "DgS9"
        Me.DgS9.Width = 64
        '
        'DgS10
        '
        Me.DgS10.DataPropertyName = "S10"
        Me.DgS10.HeaderText = "KKC Value"
        Me.DgS10.Name = "DgS10"
        Me.DgS10.Width = 83
        '
        'DgS5
        '
        Me.DgS5.DataPropertyName = "S5"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgS5.HeaderText = "EC %"
        Me.DgS5.Name = "DgS5"
        Me.DgS5.ReadOnly = True
        Me.DgS5.Width = 57
        '
        'DgS6
        '
        Me.DgS6.DataPropertyName = "S6"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgS6.HeaderText = "EC Value"
        Me.DgS6.Name = "DgS6"
        Me.DgS6.ReadOnly = True
        Me.DgS6.Width = 76
        '
        'DgS1
        '
        Me.DgS1.DataPropertyName = "S1"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgS1.HeaderText = "SHE %"
        Me.DgS1.Name = "DgS1"
        Me.DgS1.ReadOnly = True
        Me.DgS1.Width = 65
        '
        'DgS2
        '
        Me.DgS2.DataPropertyName = "S2"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgS2.HeaderText = "SHE Amount"
        Me.DgS2.Name = "DgS2"
        Me.DgS2.ReadOnly = True
        Me.DgS2.Width = 93
        '
        'DgA
        '
        Me.DgA.DataPropertyName = "A"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgA.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgA.HeaderText = "A"
        Me.DgA.Name = "DgA"
        Me.DgA.ReadOnly = True
        Me.DgA.Width = 39
        '
        'DgB
        '
        Me.DgB.DataPropertyName = "B"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgB.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgB.HeaderText = "B"
        Me.DgB.Name = "DgB"
        Me.DgB.ReadOnly = True
        Me.DgB.Width = 39
        '
        'DgC
        '
        Me.DgC.DataPropertyName = "C"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgC.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgC.HeaderText = "C"
        Me.DgC.Name = "DgC"
        Me.DgC.ReadOnly = True
        Me.DgC.Width = 39
        '
        'DgD
        '
        Me.DgD.DataPropertyName = "D"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgD.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgD.HeaderText = "D"
        Me.DgD.Name = "DgD"
        Me.DgD.ReadOnly = True
        Me.DgD.Width = 40
        '
        'DgE
        '
        Me.DgE.DataPropertyName = "E"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgE.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgE.HeaderText = "E"
        Me.DgE.Name = "DgE"
        Me.DgE.ReadOnly = True
        Me.DgE.Width = 39
        '
        'DgA1
        '
        Me.DgA1.DataPropertyName = "A1"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgA1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgA1.HeaderText = "A1"
        Me.DgA1.Name = "DgA1"
        Me.DgA1.ReadOnly = True
        Me.DgA1.Width = 45
        '
        'DgB1
        '
        Me.DgB1.DataPropertyName = "B1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgB1.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgB1.HeaderText = "B1"
        Me.DgB1.Name = "DgB1"
        Me.DgB1.ReadOnly = True
        Me.DgB1.Width = 45
        '
        'DgC1
        '
        Me.DgC1.DataPropertyName = "C1"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgC1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgC1.HeaderText = "C1"
        Me.DgC1.Name = "DgC1"
        Me.DgC1.ReadOnly = True
        Me.DgC1.Width = 45
        '
        'DgD1
        '
        Me.DgD1.DataPropertyName = "D1"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgD1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgD1.HeaderText = "D1"
        Me.DgD1.Name = "DgD1"
        Me.DgD1.ReadOnly = True
        Me.DgD1.Width = 46
        '
        'DgEXPP
        '
        Me.DgEXPP.DataPropertyName = "EXPP"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgEXPP.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgEXPP.HeaderText = "Ded %"
        Me.DgEXPP.Name = "DgEXPP"
        Me.DgEXPP.ReadOnly = True
        Me.DgEXPP.Width = 63
        '
        'DgE1
        '
        Me.DgE1.DataPropertyName = "E1"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgE1.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgE1.HeaderText = "E1"
        Me.DgE1.Name = "DgE1"
        Me.DgE1.ReadOnly = True
        Me.DgE1.Width = 45
        '
        'DgDUMMAMT
        '
        Me.DgDUMMAMT.DataPropertyName = "DUMMAMT"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDUMMAMT.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgDUMMAMT.HeaderText = "Dummy Amt"
        Me.DgDUMMAMT.Name = "DgDUMMAMT"
        Me.DgDUMMAMT.ReadOnly = True
        Me.DgDUMMAMT.Visible = False
        Me.DgDUMMAMT.Width = 88
        '
        'DgCHDATE
        '
        Me.DgCHDATE.DataPropertyName = "CHDATE"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCHDATE.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgCHDATE.HeaderText = "Challan Date"
        Me.DgCHDATE.Name = "DgCHDATE"
        Me.DgCHDATE.ReadOnly = True
        Me.DgCHDATE.Width = 93
        '
        'DgCHNO
        '
        Me.DgCHNO.DataPropertyName = "CHNO"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCHNO.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgCHNO.HeaderText = "Challan No."
        Me.DgCHNO.Name = "DgCHNO"
        Me.DgCHNO.ReadOnly = True
        Me.DgCHNO.Width = 87
        '
        'DgDISCP
        '
        Me.DgDISCP.DataPropertyName = "DISCP"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCP.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgDISCP.HeaderText = "% Discount "
        Me.DgDISCP.Name = "DgDISCP"
        Me.DgDISCP.ReadOnly = True
        Me.DgDISCP.Width = 88
        '
        'DgEXCISEV
        '
        Me.DgEXCISEV.DataPropertyName = "EXCISEV"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgEXCISEV.DefaultCellStyle = DataGridViewCellStyle24
        Me.DgEXCISEV.HeaderText = "EXCISEV"
        Me.DgEXCISEV.Name = "DgEXCISEV"
        Me.DgEXCISEV.ReadOnly = True
        Me.DgEXCISEV.Visible = False
        Me.DgEXCISEV.Width = 77
        '
        'DgLSTV
        '
        Me.DgLSTV.DataPropertyName = "LSTV"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSTV.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgLSTV.HeaderText = "LSTV"
        Me.DgLSTV.Name = "DgLSTV"
        Me.DgLSTV.ReadOnly = True
        Me.DgLSTV.Visible = False
        Me.DgLSTV.Width = 59
        '
        'DgSTATUS
        '
        Me.DgSTATUS.DataPropertyName = "STATUS"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSTATUS.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgSTATUS.HeaderText = "STATUS"
        Me.DgSTATUS.Name = "DgSTATUS"
        Me.DgSTATUS.ReadOnly = True
        Me.DgSTATUS.Visible = False
        Me.DgSTATUS.Width = 75
        '
        'DgBTYPE
        '
        Me.DgBTYPE.DataPropertyName = "BTYPE"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBTYPE.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgBTYPE.HeaderText = "BTYPE"
        Me.DgBTYPE.Name = "DgBTYPE"
        Me.DgBTYPE.ReadOnly = True
        Me.DgBTYPE.Visible = False
        Me.DgBTYPE.Width = 67
        '
        'DgGBTYPE
        '
        Me.DgGBTYPE.DataPropertyName = "GBTYPE"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGBTYPE.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgGBTYPE.HeaderText = "Goods Description"
        Me.DgGBTYPE.Name = "DgGBTYPE"
        Me.DgGBTYPE.ReadOnly = True
        Me.DgGBTYPE.Width = 119
        '
        'DgMILLREF
        '
        Me.DgMILLREF.DataPropertyName = "MILLREF"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgMILLREF.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgMILLREF.HeaderText = "MILLREF"
        Me.DgMILLREF.Name = "DgMILLREF"
        Me.DgMILLREF.ReadOnly = True
        Me.DgMILLREF.Visible = False
        Me.DgMILLREF.Width = 77
        '
        'DgSFORM
        '
        Me.DgSFORM.DataPropertyName = "SFORM"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSFORM.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgSFORM.HeaderText = "Form Delivered?"
        Me.DgSFORM.Name = "DgSFORM"
        Me.DgSFORM.ReadOnly = True
        Me.DgSFORM.Width = 109
        '
        'DgDFORM
        '
        Me.DgDFORM.DataPropertyName = "DFORM"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDFORM.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgDFORM.HeaderText = "Form Date"
        Me.DgDFORM.Name = "DgDFORM"
        Me.DgDFORM.ReadOnly = True
        Me.DgDFORM.Width = 81
        '
        'DgNFORM
        '
        Me.DgNFORM.DataPropertyName = "NFORM"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNFORM.DefaultCellStyle = DataGridViewCellStyle32
        Me.DgNFORM.HeaderText = "Form No."
        Me.DgNFORM.Name = "DgNFORM"
        Me.DgNFORM.ReadOnly = True
        Me.DgNFORM.Width = 75
        '
        'DgAFORM
        '
        Me.DgAFORM.DataPropertyName = "AFORM"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgAFORM.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgAFORM.HeaderText = "Form Type"
        Me.DgAFORM.Name = "DgAFORM"
        Me.DgAFORM.ReadOnly = True
        Me.DgAFORM.Width = 82
        '
        'DgCOMMAMT
        '
        Me.DgCOMMAMT.DataPropertyName = "COMMAMT"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCOMMAMT.DefaultCellStyle = DataGridViewCellStyle34
        Me.DgCOMMAMT.HeaderText = "COMMAMT"
        Me.DgCOMMAMT.Name = "DgCOMMAMT"
        Me.DgCOMMAMT.ReadOnly = True
        Me.DgCOMMAMT.Visible = False
        Me.DgCOMMAMT.Width = 88
        '
        'DgUNDER
        '
        Me.DgUNDER.DataPropertyName = "UNDER"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgUNDER.DefaultCellStyle = DataGridViewCellStyle35
        Me.DgUNDER.HeaderText = "UNDER"
        Me.DgUNDER.Name = "DgUNDER"
        Me.DgUNDER.ReadOnly = True
        Me.DgUNDER.Width = 71
        '
        'DgRMARK1
        '
        Me.DgRMARK1.DataPropertyName = "RMARK1"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgRMARK1.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgRMARK1.HeaderText = "Clearance Remark-1"
        Me.DgRMARK1.Name = "DgRMARK1"
        Me.DgRMARK1.ReadOnly = True
        Me.DgRMARK1.Width = 129
        '
        'DgRMARK2
        '
        Me.DgRMARK2.DataPropertyName = "RMARK2"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgRMARK2.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgRMARK2.HeaderText = "Clearance Remark-2"
        Me.DgRMARK2.Name = "DgRMARK2"
        Me.DgRMARK2.ReadOnly = True
        Me.DgRMARK2.Width = 129
        '
        'DgBTYPESTR
        '
        Me.DgBTYPESTR.DataPropertyName = "BTYPESTR"
        Me.DgBTYPESTR.HeaderText = "Bill Type"
        Me.DgBTYPESTR.Name = "DgBTYPESTR"
        Me.DgBTYPESTR.ReadOnly = True
        Me.DgBTYPESTR.Visible = False
        Me.DgBTYPESTR.Width = 72
        '
        'DgUNDERSTR
        '
        Me.DgUNDERSTR.DataPropertyName = "UNDERSTR"
        Me.DgUNDERSTR.HeaderText = "Under"
        Me.DgUNDERSTR.Name = "DgUNDERSTR"
        Me.DgUNDERSTR.ReadOnly = True
        Me.DgUNDERSTR.Visible = False
        Me.DgUNDERSTR.Width = 61
        '
        'DgTAXESTR
        '
        Me.DgTAXESTR.DataPropertyName = "TAXESTR"
        Me.DgTAXESTR.HeaderText = "Taxes"
        Me.DgTAXESTR.Name = "DgTAXESTR"
        Me.DgTAXESTR.ReadOnly = True
        Me.DgTAXESTR.Visible = False
        Me.DgTAXESTR.Width = 61
        '
        'DgTRADACC
        '
        Me.DgTRADACC.DataPropertyName = "TRADACC"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTRADACC.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgTRADACC.HeaderText = "Trade A/c ID"
        Me.DgTRADACC.Name = "DgTRADACC"
        Me.DgTRADACC.ReadOnly = True
        Me.DgTRADACC.Visible = False
        Me.DgTRADACC.Width = 95
        '
        'DgPARTY
        '
        Me.DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgPARTY.HeaderText = "Party ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Visible = False
        Me.DgPARTY.Width = 70
        '
        'DgAGENT
        '
        Me.DgAGENT.DataPropertyName = "AGENT"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAGENT.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgAGENT.HeaderText = "Agent Id"
        Me.DgAGENT.Name = "DgAGENT"
        Me.DgAGENT.ReadOnly = True
        Me.DgAGENT.Visible = False
        Me.DgAGENT.Width = 72
        '
        'DgLINK
        '
        Me.DgLINK.DataPropertyName = "LINK"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLINK.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgLINK.HeaderText = "LINK"
        Me.DgLINK.Name = "DgLINK"
        Me.DgLINK.ReadOnly = True
        Me.DgLINK.Visible = False
        Me.DgLINK.Width = 56
        '
        'DgSLINK
        '
        Me.DgSLINK.DataPropertyName = "SLINK"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSLINK.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgSLINK.HeaderText = "SLINK"
        Me.DgSLINK.Name = "DgSLINK"
        Me.DgSLINK.ReadOnly = True
        Me.DgSLINK.Visible = False
        Me.DgSLINK.Width = 63
        '
        'DgINVCTYPE
        '
        Me.DgINVCTYPE.DataPropertyName = "INVCTYPE"
        Me.DgINVCTYPE.HeaderText = "INVCTYPE"
        Me.DgINVCTYPE.Name = "DgINVCTYPE"
        Me.DgINVCTYPE.ReadOnly = True
        Me.DgINVCTYPE.Visible = False
        Me.DgINVCTYPE.Width = 85
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 59
        '
        'DgRndType
        '
        Me.DgRndType.DataPropertyName = "RNDTYPE"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "N0"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DgRndType.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgRndType.HeaderText = "RndType"
        Me.DgRndType.Name = "DgRndType"
        Me.DgRndType.ReadOnly = True
        Me.DgRndType.Visible = False
        Me.DgRndType.Width = 76
        '
        'DgBillVerify
        '
        Me.DgBillVerify.DataPropertyName = "BILLVERIFY"
        Me.DgBillVerify.HeaderText = "Bill Verify"
        Me.DgBillVerify.Name = "DgBillVerify"
        Me.DgBillVerify.ReadOnly = True
        Me.DgBillVerify.Visible = False
        Me.DgBillVerify.Width = 74
        '
        'DgESrNo
        '
        Me.DgESrNo.DataPropertyName = "ESRNO"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgESrNo.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgESrNo.HeaderText = "E-SrNo"
        Me.DgESrNo.Name = "DgESrNo"
        Me.DgESrNo.Width = 66
        '
        'DgVSrNo
        '
        Me.DgVSrNo.DataPropertyName = "VSRNO"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgVSrNo.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgVSrNo.HeaderText = "V-SrNo"
        Me.DgVSrNo.Name = "DgVSrNo"
        Me.DgVSrNo.Width = 66
        '
        'btnChallan
        '
        Me.btnChallan.BackColor = System.Drawing.Color.White
        Me.btnChallan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChallan.Image = CType(resources.GetObject("btnChallan.Image"), System.Drawing.Image)
        Me.btnChallan.Location = New System.Drawing.Point(98, 415)
        Me.btnChallan.Name = "btnChallan"
        Me.btnChallan.Size = New System.Drawing.Size(50, 66)
        Me.btnChallan.TabIndex = 19
        Me.btnChallan.Text = "&Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan"
        Me.btnChallan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnChallan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnChallan.UseVisualStyleBackColor = False
        Me.btnChallan.Visible = False
        '
        'btnEMainInvoice
        '
        Me.btnEMainInvoice.BackColor = System.Drawing.Color.White
        Me.btnEMainInvoice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEMainInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEMainInvoice.Image = CType(resources.GetObject("btnEMainInvoice.Image"), System.Drawing.Image)
        Me.btnEMainInvoice.Location = New System.Drawing.Point(149, 415)
        Me.btnEMainInvoice.Name = "btnEMainInvoice"
        Me.btnEMainInvoice.Size = New System.Drawing.Size(50, 66)
        Me.btnEMainInvoice.TabIndex = 17
        Me.btnEMainInvoice.Text = "e-MAIL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnEMainInvoice.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEMainInvoice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEMainInvoice.UseVisualStyleBackColor = False
        '
        'btnViewPDF
        '
        Me.btnViewPDF.BackColor = System.Drawing.Color.White
        Me.btnViewPDF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewPDF.ForeColor = System.Drawing.Color.Green
        Me.btnViewPDF.Image = CType(resources.GetObject("btnViewPDF.Image"), System.Drawing.Image)
        Me.btnViewPDF.Location = New System.Drawing.Point(267, 415)
        Me.btnViewPDF.Name = "btnViewPDF"
        Me.btnViewPDF.Size = New System.Drawing.Size(64, 66)
        Me.btnViewPDF.TabIndex = 16
        Me.btnViewPDF.Text = "View PDF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnViewPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnViewPDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnViewPDF.UseVisualStyleBackColor = False
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.White
        Me.btnView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnView.Image = CType(resources.GetObject("btnView.Image"), System.Drawing.Image)
        Me.btnView.Location = New System.Drawing.Point(200, 415)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(66, 66)
        Me.btnView.TabIndex = 14
        Me.btnView.Text = "View DOC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnView.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnView.UseVisualStyleBackColor = False
        '
        'btnRefreshEVSrNo
        '
        Me.btnRefreshEVSrNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshEVSrNo.Location = New System.Drawing.Point(72, 416)
        Me.btnRefreshEVSrNo.Name = "btnRefreshEVSrNo"
        Me.btnRefreshEVSrNo.Size = New System.Drawing.Size(25, 20)
        Me.btnRefreshEVSrNo.TabIndex = 13
        Me.btnRefreshEVSrNo.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E-V SrNo"
        Me.btnRefreshEVSrNo.Visible = False
        '
        'BtnPrintInv
        '
        Me.BtnPrintInv.BackColor = System.Drawing.Color.White
        Me.BtnPrintInv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintInv.Image = CType(resources.GetObject("BtnPrintInv.Image"), System.Drawing.Image)
        Me.BtnPrintInv.Location = New System.Drawing.Point(332, 415)
        Me.BtnPrintInv.Name = "BtnPrintInv"
        Me.BtnPrintInv.Size = New System.Drawing.Size(51, 66)
        Me.BtnPrintInv.TabIndex = 12
        Me.BtnPrintInv.Text = "&PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BtnPrintInv.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPrintInv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPrintInv.UseVisualStyleBackColor = False
        '
        'BtnPayment
        '
        Me.BtnPayment.BackColor = System.Drawing.Color.Honeydew
        Me.BtnPayment.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPayment.FlatAppearance.BorderSize = 2
        Me.BtnPayment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPayment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPayment.Image = CType(resources.GetObject("BtnPayment.Image"), System.Drawing.Image)
        Me.BtnPayment.Location = New System.Drawing.Point(439, 415)
        Me.BtnPayment.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPayment.Name = "BtnPayment"
        Me.BtnPayment.Size = New System.Drawing.Size(72, 66)
        Me.BtnPayment.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Instant_Payment_Receipt
        Me.BtnPayment.TabIndex = 11
        Me.BtnPayment.Text = "Payment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SPACEBAR"
        Me.BtnPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPayment.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSearch.Location = New System.Drawing.Point(9, 459)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(84, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 441)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(512, 415)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(48, 66)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(561, 415)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(48, 66)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(610, 415)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(57, 66)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(757, 415)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(39, 66)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.White
        Me.btnCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.Location = New System.Drawing.Point(384, 415)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(54, 66)
        Me.btnCopy.TabIndex = 15
        Me.btnCopy.Text = "&Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'PurcSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlLessChrg)
        Me.Controls.Add(Me.PnlAddChrg)
        Me.Controls.Add(Me.PnlBAgainstFrm)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlClearance)
        Me.Controls.Add(Me.PnlClrDetail)
        Me.Controls.Add(Me.PnlGoodEntry)
        Me.Controls.Add(Me.PnlOrder1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "PurcSale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlServTax.ResumeLayout(False)
        Me.PnlServTax.PerformLayout()
        Me.PnlLstTax.ResumeLayout(False)
        Me.PnlLstTax.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLessChrg.ResumeLayout(False)
        Me.PnlLessChrg.PerformLayout()
        Me.PnlAddChrg.ResumeLayout(False)
        Me.PnlAddChrg.PerformLayout()
        Me.PnlBAgainstFrm.ResumeLayout(False)
        Me.PnlBAgainstFrm.PerformLayout()
        Me.PnlOrder1.ResumeLayout(False)
        Me.PnlOrder1.PerformLayout()
        Me.PnlClearance.ResumeLayout(False)
        Me.PnlClearance.PerformLayout()
        Me.PnlClrMain.ResumeLayout(False)
        Me.PnlClrMain.PerformLayout()
        Me.PnlClrDetail.ResumeLayout(False)
        Me.PnlClrDetEntry.ResumeLayout(False)
        Me.PnlClrDetEntry.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlClrType.ResumeLayout(False)
        Me.PnlClrType.PerformLayout()
        Me.PnlClrDetGrid.ResumeLayout(False)
        CType(Me.DgIPaid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodEntry.ResumeLayout(False)
        Me.PnlGoodEntry.PerformLayout()
        Me.pnlQtyRate.ResumeLayout(False)
        Me.pnlQtyRate.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlLstTax1.ResumeLayout(False)
        Me.PnlLstTax1.PerformLayout()
        Me.PnlServTax1.ResumeLayout(False)
        Me.PnlServTax1.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
