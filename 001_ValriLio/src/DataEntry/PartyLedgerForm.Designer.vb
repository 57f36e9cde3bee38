Imports Localization
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartyLedgerForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.PanelGridList()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.TotCNT = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.BtnImp = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.dgDSC = New System.Windows.Forms.DataGridView()
        Me.DgXMark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgxCANAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxTABID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxCITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxPROF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxREFBY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxmobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgxemail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLedger = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPartyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgProfession = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgContactPerson = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAddress1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgaddress2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPincode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgStd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPhone1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPhone2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgmobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEMAIL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgremarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pnlgrid.SuspendLayout()
        Me.PnlButtons.SuspendLayout()
        CType(Me.dgDSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font(StringTable.LabelFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = StringTable.Label4Name()
        Me.Label4.Size = New System.Drawing.Size(800, 30)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = StringTable.GetString23773()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnlgrid
        '
        Me.Pnlgrid.Controls.Add(Me.dgDSC)
        Me.Pnlgrid.Controls.Add(Me.DgLedger)
        Me.Pnlgrid.Controls.Add(Me.PnlButtons)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = StringTable.EmptyText()
        Me.Pnlgrid.DbSourceFile = StringTable.GetStringSlot2676()
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccessCurr
        Me.Pnlgrid.DbTableName = StringTable.CachedString784()
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DgLedger
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 30)
        Me.Pnlgrid.Name = StringTable.GetStringSlot2677()
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 487)
        Me.Pnlgrid.TabIndex = 100
        '
        'PnlButtons
        '
        Me.PnlButtons.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlButtons.Controls.Add(Me.TotCNT)
        Me.PnlButtons.Controls.Add(Me.ProgressBar1)
        Me.PnlButtons.Controls.Add(Me.ChkAll)
        Me.PnlButtons.Controls.Add(Me.BtnImp)
        Me.PnlButtons.Controls.Add(Me.BtnExit)
        Me.PnlButtons.Location = New System.Drawing.Point(5, 436)
        Me.PnlButtons.Name = StringTable.GetString807()
        Me.PnlButtons.Size = New System.Drawing.Size(790, 50)
        Me.PnlButtons.TabIndex = 11
        '
        'TotCNT
        '
        Me.TotCNT.AutoSize = True
        Me.TotCNT.Location = New System.Drawing.Point(75, 19)
        Me.TotCNT.Name = StringTable.LookupString23491()
        Me.TotCNT.Size = New System.Drawing.Size(27, 13)
        Me.TotCNT.TabIndex = 14
        Me.TotCNT.Text = StringTable.LookupString23492()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(268, 16)
        Me.ProgressBar1.Name = StringTable.GetString911()
        Me.ProgressBar1.Size = New System.Drawing.Size(438, 18)
        Me.ProgressBar1.TabIndex = 13
        Me.ProgressBar1.Visible = False
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(158, 17)
        Me.ChkAll.Name = StringTable.GetString833()
        Me.ChkAll.Size = New System.Drawing.Size(91, 17)
        Me.ChkAll.TabIndex = 10
        Me.ChkAll.Text = StringTable.GetString23774()
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'BtnImp
        '
        Me.BtnImp.BackColor = System.Drawing.Color.Honeydew
        Me.BtnImp.Location = New System.Drawing.Point(720, 4)
        Me.BtnImp.Name = StringTable.GetString4562()
        Me.BtnImp.Size = New System.Drawing.Size(63, 40)
        Me.BtnImp.TabIndex = 4
        Me.BtnImp.Text = StringTable.GetString23775()
        Me.BtnImp.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(7, 4)
        Me.BtnExit.Name = StringTable.StringAt6549()
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = StringTable.StringAt6550()
        '
        'dgDSC
        '
        Me.dgDSC.AllowUserToAddRows = False
        Me.dgDSC.AllowUserToResizeRows = False
        Me.dgDSC.BackgroundColor = System.Drawing.Color.White
        Me.dgDSC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgXMark, Me.dgxCANAME, Me.dgxSRNO, Me.dgxTABID, Me.dgxAREA, Me.dgxCITY, Me.dgxPROF, Me.dgxREFBY, Me.dgxmobile, Me.dgxemail})
        Me.dgDSC.Location = New System.Drawing.Point(2, 1)
        Me.dgDSC.MultiSelect = False
        Me.dgDSC.Name = StringTable.GetString23776()
        Me.dgDSC.RowHeadersWidth = 10
        Me.dgDSC.RowTemplate.Height = 18
        Me.dgDSC.Size = New System.Drawing.Size(795, 433)
        Me.dgDSC.TabIndex = 12
        '
        'DgXMark
        '
        Me.DgXMark.HeaderText = StringTable.MarkHeaderText()
        Me.DgXMark.Name = StringTable.GetString23777()
        Me.DgXMark.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgXMark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgXMark.Width = 25
        '
        'dgxCANAME
        '
        Me.dgxCANAME.DataPropertyName = StringTable.GetString23778()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgxCANAME.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgxCANAME.HeaderText = StringTable.NameHeaderText()
        Me.dgxCANAME.Name = StringTable.GetString23779()
        Me.dgxCANAME.ReadOnly = True
        Me.dgxCANAME.Width = 200
        '
        'dgxSRNO
        '
        Me.dgxSRNO.DataPropertyName = StringTable.SrNoField()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgxSRNO.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgxSRNO.HeaderText = StringTable.SrNoHeaderText()
        Me.dgxSRNO.Name = StringTable.GetString23780()
        Me.dgxSRNO.ReadOnly = True
        Me.dgxSRNO.Width = 40
        '
        'dgxTABID
        '
        Me.dgxTABID.DataPropertyName = StringTable.GetText3667()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgxTABID.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgxTABID.HeaderText = StringTable.LookupString23464()
        Me.dgxTABID.Name = StringTable.GetString23781()
        Me.dgxTABID.ReadOnly = True
        Me.dgxTABID.Width = 40
        '
        'dgxAREA
        '
        Me.dgxAREA.DataPropertyName = StringTable.AreaField()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgxAREA.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgxAREA.HeaderText = StringTable.AreaHeaderText()
        Me.dgxAREA.Name = StringTable.GetString23782()
        Me.dgxAREA.ReadOnly = True
        Me.dgxAREA.Width = 60
        '
        'dgxCITY
        '
        Me.dgxCITY.DataPropertyName = StringTable.CityField()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgxCITY.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgxCITY.HeaderText = StringTable.CityHeaderText()
        Me.dgxCITY.Name = StringTable.GetString23783()
        Me.dgxCITY.ReadOnly = True
        Me.dgxCITY.Width = 60
        '
        'dgxPROF
        '
        Me.dgxPROF.DataPropertyName = StringTable.GetString23784()
        Me.dgxPROF.HeaderText = StringTable.StringAt12284()
        Me.dgxPROF.Name = StringTable.GetString23785()
        Me.dgxPROF.ReadOnly = True
        '
        'dgxREFBY
        '
        Me.dgxREFBY.DataPropertyName = StringTable.GetString23786()
        Me.dgxREFBY.HeaderText = StringTable.GetString23787()
        Me.dgxREFBY.Name = StringTable.GetString23788()
        Me.dgxREFBY.ReadOnly = True
        '
        'dgxmobile
        '
        Me.dgxmobile.DataPropertyName = StringTable.StringAt12290()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgxmobile.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgxmobile.HeaderText = StringTable.StringAt6457()
        Me.dgxmobile.Name = StringTable.GetString23789()
        Me.dgxmobile.ReadOnly = True
        '
        'dgxemail
        '
        Me.dgxemail.DataPropertyName = StringTable.StringAt12286()
        Me.dgxemail.HeaderText = StringTable.GetString23790()
        Me.dgxemail.Name = StringTable.GetString23791()
        Me.dgxemail.ReadOnly = True
        Me.dgxemail.Width = 150
        '
        'DgLedger
        '
        Me.DgLedger.AllowUserToAddRows = False
        Me.DgLedger.AllowUserToResizeRows = False
        Me.DgLedger.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgLedger.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgNAME, Me.DgSRNO, Me.DgPartyId, Me.DgAREA, Me.DgCITY, Me.DgProfession, Me.DgContactPerson, Me.DgDesignation, Me.DgAddress1, Me.Dgaddress2, Me.DgPincode, Me.DgState, Me.DgStd, Me.DgPhone1, Me.DgPhone2, Me.Dgmobile, Me.DgEMAIL, Me.Dgremarks})
        Me.DgLedger.Location = New System.Drawing.Point(3, 3)
        Me.DgLedger.MultiSelect = False
        Me.DgLedger.Name = StringTable.LedgerGridName()
        Me.DgLedger.RowHeadersWidth = 10
        Me.DgLedger.RowTemplate.Height = 18
        Me.DgLedger.Size = New System.Drawing.Size(795, 433)
        Me.DgLedger.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.HeaderText = StringTable.MarkHeaderText()
        Me.DgMARK.Name = StringTable.StringAt6430()
        Me.DgMARK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 25
        '
        'DgNAME
        '
        Me.DgNAME.DataPropertyName = StringTable.LedgerNameField()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNAME.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgNAME.HeaderText = StringTable.NameHeaderText()
        Me.DgNAME.Name = StringTable.DgNameColumnName()
        Me.DgNAME.ReadOnly = True
        Me.DgNAME.Width = 200
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = StringTable.SrNoField()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgSRNO.HeaderText = StringTable.SrNoHeaderText()
        Me.DgSRNO.Name = StringTable.CachedString773()
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 40
        '
        'DgPartyId
        '
        Me.DgPartyId.DataPropertyName = StringTable.LookupString23464()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPartyId.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgPartyId.HeaderText = StringTable.LookupString23464()
        Me.DgPartyId.Name = StringTable.LookupString23305()
        Me.DgPartyId.ReadOnly = True
        Me.DgPartyId.Width = 40
        '
        'DgAREA
        '
        Me.DgAREA.DataPropertyName = StringTable.AreaField()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgAREA.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgAREA.HeaderText = StringTable.AreaHeaderText()
        Me.DgAREA.Name = StringTable.GetString23792()
        Me.DgAREA.ReadOnly = True
        Me.DgAREA.Width = 60
        '
        'DgCITY
        '
        Me.DgCITY.DataPropertyName = StringTable.CityField()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCITY.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgCITY.HeaderText = StringTable.CityHeaderText()
        Me.DgCITY.Name = StringTable.DgCityColumnName()
        Me.DgCITY.ReadOnly = True
        Me.DgCITY.Width = 60
        '
        'DgProfession
        '
        Me.DgProfession.DataPropertyName = StringTable.StringAt12284()
        Me.DgProfession.HeaderText = StringTable.StringAt12284()
        Me.DgProfession.Name = StringTable.GetString23793()
        Me.DgProfession.ReadOnly = True
        '
        'DgContactPerson
        '
        Me.DgContactPerson.DataPropertyName = StringTable.GetString23787()
        Me.DgContactPerson.HeaderText = StringTable.GetString23787()
        Me.DgContactPerson.Name = StringTable.GetString23794()
        Me.DgContactPerson.ReadOnly = True
        '
        'DgDesignation
        '
        Me.DgDesignation.DataPropertyName = StringTable.StringAt12265()
        Me.DgDesignation.HeaderText = StringTable.StringAt12265()
        Me.DgDesignation.Name = StringTable.GetString23795()
        Me.DgDesignation.ReadOnly = True
        '
        'DgAddress1
        '
        Me.DgAddress1.DataPropertyName = StringTable.StringEntry11018()
        Me.DgAddress1.HeaderText = StringTable.StringEntry11018()
        Me.DgAddress1.Name = StringTable.GetString23796()
        Me.DgAddress1.ReadOnly = True
        '
        'Dgaddress2
        '
        Me.Dgaddress2.DataPropertyName = StringTable.StringAt12281()
        Me.Dgaddress2.HeaderText = StringTable.StringEntry11020()
        Me.Dgaddress2.Name = StringTable.GetString23797()
        Me.Dgaddress2.ReadOnly = True
        '
        'DgPincode
        '
        Me.DgPincode.DataPropertyName = StringTable.StringEntry11023()
        Me.DgPincode.HeaderText = StringTable.StringEntry11023()
        Me.DgPincode.Name = StringTable.GetString23798()
        Me.DgPincode.ReadOnly = True
        Me.DgPincode.Width = 150
        '
        'DgState
        '
        Me.DgState.DataPropertyName = StringTable.CachedString652()
        Me.DgState.HeaderText = StringTable.CachedString652()
        Me.DgState.Name = StringTable.DgStateColumnName()
        Me.DgState.ReadOnly = True
        Me.DgState.Width = 150
        '
        'DgStd
        '
        Me.DgStd.DataPropertyName = StringTable.GetString23799()
        Me.DgStd.HeaderText = StringTable.GetString23799()
        Me.DgStd.Name = StringTable.GetString23800()
        Me.DgStd.ReadOnly = True
        '
        'DgPhone1
        '
        Me.DgPhone1.DataPropertyName = StringTable.GetString23801()
        Me.DgPhone1.HeaderText = StringTable.GetString23801()
        Me.DgPhone1.Name = StringTable.GetString23802()
        Me.DgPhone1.ReadOnly = True
        '
        'DgPhone2
        '
        Me.DgPhone2.DataPropertyName = StringTable.GetString23803()
        Me.DgPhone2.HeaderText = StringTable.GetString23803()
        Me.DgPhone2.Name = StringTable.GetString23804()
        Me.DgPhone2.ReadOnly = True
        '
        'Dgmobile
        '
        Me.Dgmobile.DataPropertyName = StringTable.StringAt12290()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Dgmobile.DefaultCellStyle = DataGridViewCellStyle12
        Me.Dgmobile.HeaderText = StringTable.StringAt6457()
        Me.Dgmobile.Name = StringTable.GetString23805()
        Me.Dgmobile.ReadOnly = True
        '
        'DgEMAIL
        '
        Me.DgEMAIL.DataPropertyName = StringTable.StringAt12286()
        Me.DgEMAIL.HeaderText = StringTable.GetString23790()
        Me.DgEMAIL.Name = StringTable.DgEmailColumnName()
        Me.DgEMAIL.ReadOnly = True
        Me.DgEMAIL.Width = 150
        '
        'Dgremarks
        '
        Me.Dgremarks.DataPropertyName = StringTable.GetString23581()
        Me.Dgremarks.HeaderText = StringTable.CachedString768()
        Me.Dgremarks.Name = StringTable.GetString23806()
        Me.Dgremarks.ReadOnly = True
        '
        'PartyLedgerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.GetString23807()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetString23807()
        Me.Pnlgrid.ResumeLayout(False)
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlButtons.PerformLayout()
        CType(Me.dgDSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DgLedger As System.Windows.Forms.DataGridView
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnImp As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TotCNT As System.Windows.Forms.Label
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPartyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAREA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgProfession As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgContactPerson As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDesignation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAddress1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dgaddress2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPincode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgStd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPhone1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPhone2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dgmobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgEMAIL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dgremarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDSC As System.Windows.Forms.DataGridView
    Friend WithEvents DgXMark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgxCANAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxTABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxAREA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxCITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxPROF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxREFBY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxmobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgxemail As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
