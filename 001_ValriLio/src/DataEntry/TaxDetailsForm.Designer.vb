Imports Localization

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxDetailsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaxDetailsForm))
        Me.PanInformation = New System.Windows.Forms.Panel()
        Me.LblPanStatus = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.LblEMail = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LblAONumber = New System.Windows.Forms.Label()
        Me.LblRangeCode = New System.Windows.Forms.Label()
        Me.LblAOType = New System.Windows.Forms.Label()
        Me.LblAreaCode = New System.Windows.Forms.Label()
        Me.LblWardAddr = New System.Windows.Forms.Label()
        Me.LblWard = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblWait = New System.Windows.Forms.Label()
        Me.TinCstInformation = New System.Windows.Forms.Panel()
        Me.LblTINNote = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblTINStatus = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblTinPAN = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.LblCST = New System.Windows.Forms.Label()
        Me.LblTIN = New System.Windows.Forms.Label()
        Me.LblRegDate = New System.Windows.Forms.Label()
        Me.LblTINAddress = New System.Windows.Forms.Label()
        Me.LblDealer = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.StaxInformation = New System.Windows.Forms.Panel()
        Me.LblSTaxNote = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LblSTaxStatus = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.LblDiv = New System.Windows.Forms.Label()
        Me.LblCom = New System.Windows.Forms.Label()
        Me.LblSTaxLocation = New System.Windows.Forms.Label()
        Me.LblSTaxAddress = New System.Windows.Forms.Label()
        Me.LblSTaxName = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LblNUMBER = New System.Windows.Forms.Label()
        Me.DinInformation = New System.Windows.Forms.Panel()
        Me.LblDINDOB = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblDINFName = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LblDINName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CinInformation = New System.Windows.Forms.Panel()
        Me.DirectorDetButton = New System.Windows.Forms.Button()
        Me.LblCINemail = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblCINListed = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LblCINClass = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LblCINRegNo = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LblCINStatus = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LblCINRegDate = New System.Windows.Forms.Label()
        Me.LblCINCategory = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblCINAddr = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblCINName = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DgDirGrid = New System.Windows.Forms.DataGridView()
        Me.DgDin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlGSTN = New System.Windows.Forms.Panel()
        Me.LblBusActivities = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LblConBuss = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LblGSTINStatus = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LblPayerType = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LblDtCancel = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LblDtReg = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LblSJursidiction = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LblCJurisdiction = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LblGSTN = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LblLegalName = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PanInformation.SuspendLayout()
        Me.TinCstInformation.SuspendLayout()
        Me.StaxInformation.SuspendLayout()
        Me.DinInformation.SuspendLayout()
        Me.CinInformation.SuspendLayout()
        CType(Me.DgDirGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGSTN.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanInformation
        '
        Me.PanInformation.BackColor = System.Drawing.Color.Gainsboro
        Me.PanInformation.Controls.Add(Me.LblPanStatus)
        Me.PanInformation.Controls.Add(Me.Label13)
        Me.PanInformation.Controls.Add(Me.BtnUpdate)
        Me.PanInformation.Controls.Add(Me.LblEMail)
        Me.PanInformation.Controls.Add(Me.Label12)
        Me.PanInformation.Controls.Add(Me.LblAONumber)
        Me.PanInformation.Controls.Add(Me.LblRangeCode)
        Me.PanInformation.Controls.Add(Me.LblAOType)
        Me.PanInformation.Controls.Add(Me.LblAreaCode)
        Me.PanInformation.Controls.Add(Me.LblWardAddr)
        Me.PanInformation.Controls.Add(Me.LblWard)
        Me.PanInformation.Controls.Add(Me.LblName)
        Me.PanInformation.Controls.Add(Me.Label11)
        Me.PanInformation.Controls.Add(Me.Label10)
        Me.PanInformation.Controls.Add(Me.Label9)
        Me.PanInformation.Controls.Add(Me.Label8)
        Me.PanInformation.Controls.Add(Me.Label7)
        Me.PanInformation.Controls.Add(Me.Label6)
        Me.PanInformation.Location = New System.Drawing.Point(19, 31)
        Me.PanInformation.Name = "PanInformation"
        Me.PanInformation.Size = New System.Drawing.Size(579, 281)
        Me.PanInformation.TabIndex = 39
        Me.PanInformation.Visible = False
        '
        'LblPanStatus
        '
        Me.LblPanStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPanStatus.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPanStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblPanStatus.Location = New System.Drawing.Point(442, 103)
        Me.LblPanStatus.Name = "LblPanStatus"
        Me.LblPanStatus.Size = New System.Drawing.Size(102, 23)
        Me.LblPanStatus.TabIndex = 54
        Me.LblPanStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPanStatus.UseMnemonic = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(442, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 19)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = StringTable.GetCachedString2873()
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnUpdate
        '
        Me.BtnUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUpdate.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.Location = New System.Drawing.Point(550, 234)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(26, 20)
        Me.BtnUpdate.TabIndex = 50
        Me.BtnUpdate.Text = StringTable.GetCachedString26603()
        Me.BtnUpdate.UseVisualStyleBackColor = False
        Me.BtnUpdate.Visible = False
        '
        'LblEMail
        '
        Me.LblEMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblEMail.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEMail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblEMail.Location = New System.Drawing.Point(34, 231)
        Me.LblEMail.Name = "LblEMail"
        Me.LblEMail.Size = New System.Drawing.Size(510, 23)
        Me.LblEMail.TabIndex = 52
        Me.LblEMail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblEMail.UseMnemonic = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(34, 211)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(510, 19)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = StringTable.GetCachedString26605()
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAONumber
        '
        Me.LblAONumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblAONumber.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAONumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAONumber.Location = New System.Drawing.Point(344, 103)
        Me.LblAONumber.Name = "LblAONumber"
        Me.LblAONumber.Size = New System.Drawing.Size(92, 23)
        Me.LblAONumber.TabIndex = 50
        Me.LblAONumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRangeCode
        '
        Me.LblRangeCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRangeCode.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRangeCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblRangeCode.Location = New System.Drawing.Point(244, 105)
        Me.LblRangeCode.Name = "LblRangeCode"
        Me.LblRangeCode.Size = New System.Drawing.Size(92, 23)
        Me.LblRangeCode.TabIndex = 49
        Me.LblRangeCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAOType
        '
        Me.LblAOType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblAOType.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAOType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAOType.Location = New System.Drawing.Point(144, 105)
        Me.LblAOType.Name = "LblAOType"
        Me.LblAOType.Size = New System.Drawing.Size(92, 23)
        Me.LblAOType.TabIndex = 48
        Me.LblAOType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAreaCode
        '
        Me.LblAreaCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblAreaCode.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAreaCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAreaCode.Location = New System.Drawing.Point(34, 105)
        Me.LblAreaCode.Name = "LblAreaCode"
        Me.LblAreaCode.Size = New System.Drawing.Size(102, 23)
        Me.LblAreaCode.TabIndex = 47
        Me.LblAreaCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWardAddr
        '
        Me.LblWardAddr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblWardAddr.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWardAddr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblWardAddr.Location = New System.Drawing.Point(34, 181)
        Me.LblWardAddr.Name = "LblWardAddr"
        Me.LblWardAddr.Size = New System.Drawing.Size(510, 23)
        Me.LblWardAddr.TabIndex = 46
        Me.LblWardAddr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWardAddr.UseMnemonic = False
        '
        'LblWard
        '
        Me.LblWard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblWard.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblWard.Location = New System.Drawing.Point(34, 156)
        Me.LblWard.Name = "LblWard"
        Me.LblWard.Size = New System.Drawing.Size(510, 23)
        Me.LblWard.TabIndex = 45
        Me.LblWard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWard.UseMnemonic = False
        '
        'LblName
        '
        Me.LblName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblName.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblName.Location = New System.Drawing.Point(34, 50)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(510, 23)
        Me.LblName.TabIndex = 44
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblName.UseMnemonic = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(34, 133)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(510, 19)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = StringTable.GetString13334()
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(344, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 19)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = StringTable.GetString13335()
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(244, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 19)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = StringTable.GetString13332()
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(144, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 19)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = StringTable.GetString13336()
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(34, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 19)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = StringTable.GetString13327()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(34, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(510, 19)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = StringTable.HeaderCaption()
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWait
        '
        Me.LblWait.Location = New System.Drawing.Point(0, 5)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(617, 23)
        Me.LblWait.TabIndex = 40
        Me.LblWait.Text = StringTable.GetText3512()
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TinCstInformation
        '
        Me.TinCstInformation.BackColor = System.Drawing.Color.Wheat
        Me.TinCstInformation.Controls.Add(Me.LblTINNote)
        Me.TinCstInformation.Controls.Add(Me.Label4)
        Me.TinCstInformation.Controls.Add(Me.LblTINStatus)
        Me.TinCstInformation.Controls.Add(Me.Label2)
        Me.TinCstInformation.Controls.Add(Me.LblTinPAN)
        Me.TinCstInformation.Controls.Add(Me.LblState)
        Me.TinCstInformation.Controls.Add(Me.LblCST)
        Me.TinCstInformation.Controls.Add(Me.LblTIN)
        Me.TinCstInformation.Controls.Add(Me.LblRegDate)
        Me.TinCstInformation.Controls.Add(Me.LblTINAddress)
        Me.TinCstInformation.Controls.Add(Me.LblDealer)
        Me.TinCstInformation.Controls.Add(Me.Label17)
        Me.TinCstInformation.Controls.Add(Me.Label3)
        Me.TinCstInformation.Controls.Add(Me.Label19)
        Me.TinCstInformation.Controls.Add(Me.Label20)
        Me.TinCstInformation.Controls.Add(Me.Label21)
        Me.TinCstInformation.Controls.Add(Me.Label22)
        Me.TinCstInformation.Location = New System.Drawing.Point(19, 31)
        Me.TinCstInformation.Name = "TinCstInformation"
        Me.TinCstInformation.Size = New System.Drawing.Size(579, 281)
        Me.TinCstInformation.TabIndex = 53
        Me.TinCstInformation.Visible = False
        '
        'LblTINNote
        '
        Me.LblTINNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTINNote.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTINNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTINNote.Location = New System.Drawing.Point(34, 240)
        Me.LblTINNote.Name = "LblTINNote"
        Me.LblTINNote.Size = New System.Drawing.Size(510, 34)
        Me.LblTINNote.TabIndex = 54
        Me.LblTINNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTINNote.UseMnemonic = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(34, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 19)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = StringTable.GetCachedString26614()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTINStatus
        '
        Me.LblTINStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTINStatus.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTINStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTINStatus.Location = New System.Drawing.Point(242, 212)
        Me.LblTINStatus.Name = "LblTINStatus"
        Me.LblTINStatus.Size = New System.Drawing.Size(302, 23)
        Me.LblTINStatus.TabIndex = 52
        Me.LblTINStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTINStatus.UseMnemonic = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(242, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(302, 19)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = StringTable.GetCachedString2873()
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTinPAN
        '
        Me.LblTinPAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTinPAN.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTinPAN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTinPAN.Location = New System.Drawing.Point(430, 83)
        Me.LblTinPAN.Name = "LblTinPAN"
        Me.LblTinPAN.Size = New System.Drawing.Size(114, 23)
        Me.LblTinPAN.TabIndex = 50
        Me.LblTinPAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblState
        '
        Me.LblState.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblState.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblState.Location = New System.Drawing.Point(298, 85)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(114, 23)
        Me.LblState.TabIndex = 49
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCST
        '
        Me.LblCST.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCST.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCST.Location = New System.Drawing.Point(166, 85)
        Me.LblCST.Name = "LblCST"
        Me.LblCST.Size = New System.Drawing.Size(114, 23)
        Me.LblCST.TabIndex = 48
        Me.LblCST.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTIN
        '
        Me.LblTIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTIN.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTIN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTIN.Location = New System.Drawing.Point(34, 85)
        Me.LblTIN.Name = "LblTIN"
        Me.LblTIN.Size = New System.Drawing.Size(114, 23)
        Me.LblTIN.TabIndex = 47
        Me.LblTIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRegDate
        '
        Me.LblRegDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRegDate.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblRegDate.Location = New System.Drawing.Point(34, 212)
        Me.LblRegDate.Name = "LblRegDate"
        Me.LblRegDate.Size = New System.Drawing.Size(191, 23)
        Me.LblRegDate.TabIndex = 46
        Me.LblRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblRegDate.UseMnemonic = False
        '
        'LblTINAddress
        '
        Me.LblTINAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTINAddress.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTINAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTINAddress.Location = New System.Drawing.Point(34, 136)
        Me.LblTINAddress.Name = "LblTINAddress"
        Me.LblTINAddress.Size = New System.Drawing.Size(510, 48)
        Me.LblTINAddress.TabIndex = 45
        Me.LblTINAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTINAddress.UseMnemonic = False
        '
        'LblDealer
        '
        Me.LblDealer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDealer.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDealer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDealer.Location = New System.Drawing.Point(34, 30)
        Me.LblDealer.Name = "LblDealer"
        Me.LblDealer.Size = New System.Drawing.Size(510, 23)
        Me.LblDealer.TabIndex = 44
        Me.LblDealer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDealer.UseMnemonic = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(34, 113)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(510, 19)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = StringTable.GetString13295()
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(430, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 19)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = StringTable.GetString5775()
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(298, 61)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(114, 19)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = StringTable.Label19Caption()
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(166, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 19)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = StringTable.GetCachedString26624()
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(34, 61)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 19)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = StringTable.StringAt24000()
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(34, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(510, 19)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = StringTable.HeaderCaption()
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StaxInformation
        '
        Me.StaxInformation.BackColor = System.Drawing.Color.PaleTurquoise
        Me.StaxInformation.Controls.Add(Me.LblSTaxNote)
        Me.StaxInformation.Controls.Add(Me.Label24)
        Me.StaxInformation.Controls.Add(Me.LblSTaxStatus)
        Me.StaxInformation.Controls.Add(Me.Label14)
        Me.StaxInformation.Controls.Add(Me.LblRange)
        Me.StaxInformation.Controls.Add(Me.LblDiv)
        Me.StaxInformation.Controls.Add(Me.LblCom)
        Me.StaxInformation.Controls.Add(Me.LblSTaxLocation)
        Me.StaxInformation.Controls.Add(Me.LblSTaxAddress)
        Me.StaxInformation.Controls.Add(Me.LblSTaxName)
        Me.StaxInformation.Controls.Add(Me.Label27)
        Me.StaxInformation.Controls.Add(Me.Label29)
        Me.StaxInformation.Controls.Add(Me.Label30)
        Me.StaxInformation.Controls.Add(Me.Label31)
        Me.StaxInformation.Controls.Add(Me.Label32)
        Me.StaxInformation.Location = New System.Drawing.Point(19, 31)
        Me.StaxInformation.Name = "StaxInformation"
        Me.StaxInformation.Size = New System.Drawing.Size(579, 281)
        Me.StaxInformation.TabIndex = 54
        Me.StaxInformation.Visible = False
        '
        'LblSTaxNote
        '
        Me.LblSTaxNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSTaxNote.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaxNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSTaxNote.Location = New System.Drawing.Point(34, 236)
        Me.LblSTaxNote.Name = "LblSTaxNote"
        Me.LblSTaxNote.Size = New System.Drawing.Size(510, 38)
        Me.LblSTaxNote.TabIndex = 54
        Me.LblSTaxNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSTaxNote.UseMnemonic = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(34, 209)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(129, 23)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = StringTable.GetCachedString26627()
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSTaxStatus
        '
        Me.LblSTaxStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSTaxStatus.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaxStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSTaxStatus.Location = New System.Drawing.Point(385, 209)
        Me.LblSTaxStatus.Name = "LblSTaxStatus"
        Me.LblSTaxStatus.Size = New System.Drawing.Size(159, 23)
        Me.LblSTaxStatus.TabIndex = 52
        Me.LblSTaxStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSTaxStatus.UseMnemonic = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(316, 209)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 23)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = StringTable.GetCachedString2873()
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRange
        '
        Me.LblRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRange.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblRange.Location = New System.Drawing.Point(169, 108)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblRange.Size = New System.Drawing.Size(375, 23)
        Me.LblRange.TabIndex = 49
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDiv
        '
        Me.LblDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDiv.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDiv.Location = New System.Drawing.Point(169, 81)
        Me.LblDiv.Name = "LblDiv"
        Me.LblDiv.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblDiv.Size = New System.Drawing.Size(375, 23)
        Me.LblDiv.TabIndex = 48
        Me.LblDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCom
        '
        Me.LblCom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCom.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCom.Location = New System.Drawing.Point(169, 54)
        Me.LblCom.Name = "LblCom"
        Me.LblCom.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblCom.Size = New System.Drawing.Size(375, 23)
        Me.LblCom.TabIndex = 47
        Me.LblCom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSTaxLocation
        '
        Me.LblSTaxLocation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSTaxLocation.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaxLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSTaxLocation.Location = New System.Drawing.Point(169, 209)
        Me.LblSTaxLocation.Name = "LblSTaxLocation"
        Me.LblSTaxLocation.Size = New System.Drawing.Size(137, 23)
        Me.LblSTaxLocation.TabIndex = 46
        Me.LblSTaxLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSTaxLocation.UseMnemonic = False
        '
        'LblSTaxAddress
        '
        Me.LblSTaxAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSTaxAddress.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaxAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSTaxAddress.Location = New System.Drawing.Point(34, 157)
        Me.LblSTaxAddress.Name = "LblSTaxAddress"
        Me.LblSTaxAddress.Size = New System.Drawing.Size(510, 48)
        Me.LblSTaxAddress.TabIndex = 45
        Me.LblSTaxAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSTaxAddress.UseMnemonic = False
        '
        'LblSTaxName
        '
        Me.LblSTaxName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSTaxName.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaxName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSTaxName.Location = New System.Drawing.Point(34, 27)
        Me.LblSTaxName.Name = "LblSTaxName"
        Me.LblSTaxName.Size = New System.Drawing.Size(510, 23)
        Me.LblSTaxName.TabIndex = 44
        Me.LblSTaxName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSTaxName.UseMnemonic = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(34, 135)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(510, 19)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = StringTable.GetString13295()
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(34, 108)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(129, 23)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = StringTable.GetCachedString26635()
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(34, 81)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(129, 23)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = StringTable.GetCachedString26636()
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(34, 54)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(129, 23)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = StringTable.GetCachedString26637()
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(34, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(510, 19)
        Me.Label32.TabIndex = 39
        Me.Label32.Text = StringTable.HeaderCaption()
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblNUMBER
        '
        Me.LblNUMBER.BackColor = System.Drawing.Color.White
        Me.LblNUMBER.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNUMBER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblNUMBER.Location = New System.Drawing.Point(0, 5)
        Me.LblNUMBER.Name = "LblNUMBER"
        Me.LblNUMBER.Size = New System.Drawing.Size(617, 23)
        Me.LblNUMBER.TabIndex = 55
        Me.LblNUMBER.Text = StringTable.GetString5866()
        Me.LblNUMBER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNUMBER.UseMnemonic = False
        '
        'DinInformation
        '
        Me.DinInformation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DinInformation.Controls.Add(Me.LblDINDOB)
        Me.DinInformation.Controls.Add(Me.Label16)
        Me.DinInformation.Controls.Add(Me.LblDINFName)
        Me.DinInformation.Controls.Add(Me.Label15)
        Me.DinInformation.Controls.Add(Me.LblDINName)
        Me.DinInformation.Controls.Add(Me.Label5)
        Me.DinInformation.Location = New System.Drawing.Point(19, 31)
        Me.DinInformation.Name = "DinInformation"
        Me.DinInformation.Size = New System.Drawing.Size(579, 281)
        Me.DinInformation.TabIndex = 56
        Me.DinInformation.Visible = False
        '
        'LblDINDOB
        '
        Me.LblDINDOB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDINDOB.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDINDOB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDINDOB.Location = New System.Drawing.Point(221, 209)
        Me.LblDINDOB.Name = "LblDINDOB"
        Me.LblDINDOB.Size = New System.Drawing.Size(136, 23)
        Me.LblDINDOB.TabIndex = 56
        Me.LblDINDOB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDINDOB.UseMnemonic = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(221, 187)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 19)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = StringTable.GetString13452()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDINFName
        '
        Me.LblDINFName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDINFName.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDINFName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDINFName.Location = New System.Drawing.Point(34, 137)
        Me.LblDINFName.Name = "LblDINFName"
        Me.LblDINFName.Size = New System.Drawing.Size(510, 23)
        Me.LblDINFName.TabIndex = 48
        Me.LblDINFName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDINFName.UseMnemonic = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(34, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(510, 19)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = StringTable.GetCachedString26642()
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDINName
        '
        Me.LblDINName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDINName.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDINName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDINName.Location = New System.Drawing.Point(34, 72)
        Me.LblDINName.Name = "LblDINName"
        Me.LblDINName.Size = New System.Drawing.Size(510, 23)
        Me.LblDINName.TabIndex = 46
        Me.LblDINName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDINName.UseMnemonic = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(34, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(510, 19)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = StringTable.HeaderCaption()
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CinInformation
        '
        Me.CinInformation.BackColor = System.Drawing.Color.Lavender
        Me.CinInformation.Controls.Add(Me.DirectorDetButton)
        Me.CinInformation.Controls.Add(Me.LblCINemail)
        Me.CinInformation.Controls.Add(Me.Label1)
        Me.CinInformation.Controls.Add(Me.LblCINListed)
        Me.CinInformation.Controls.Add(Me.Label36)
        Me.CinInformation.Controls.Add(Me.LblCINClass)
        Me.CinInformation.Controls.Add(Me.Label33)
        Me.CinInformation.Controls.Add(Me.LblCINRegNo)
        Me.CinInformation.Controls.Add(Me.Label37)
        Me.CinInformation.Controls.Add(Me.Label26)
        Me.CinInformation.Controls.Add(Me.LblCINStatus)
        Me.CinInformation.Controls.Add(Me.Label34)
        Me.CinInformation.Controls.Add(Me.LblCINRegDate)
        Me.CinInformation.Controls.Add(Me.LblCINCategory)
        Me.CinInformation.Controls.Add(Me.Label18)
        Me.CinInformation.Controls.Add(Me.LblCINAddr)
        Me.CinInformation.Controls.Add(Me.Label25)
        Me.CinInformation.Controls.Add(Me.LblCINName)
        Me.CinInformation.Controls.Add(Me.Label28)
        Me.CinInformation.Controls.Add(Me.DgDirGrid)
        Me.CinInformation.Location = New System.Drawing.Point(19, 31)
        Me.CinInformation.Name = "CinInformation"
        Me.CinInformation.Size = New System.Drawing.Size(579, 281)
        Me.CinInformation.TabIndex = 57
        Me.CinInformation.Visible = False
        '
        'DirectorDetButton
        '
        Me.DirectorDetButton.BackgroundImage = CType(resources.GetObject(StringTable.GetCachedString26645()), System.Drawing.Image)
        Me.DirectorDetButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DirectorDetButton.Location = New System.Drawing.Point(534, 57)
        Me.DirectorDetButton.Name = "DirectorDetButton"
        Me.DirectorDetButton.Size = New System.Drawing.Size(32, 214)
        Me.DirectorDetButton.TabIndex = 69
        Me.DirectorDetButton.UseVisualStyleBackColor = False
        '
        'LblCINemail
        '
        Me.LblCINemail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINemail.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINemail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINemail.Location = New System.Drawing.Point(13, 178)
        Me.LblCINemail.Name = "LblCINemail"
        Me.LblCINemail.Size = New System.Drawing.Size(510, 23)
        Me.LblCINemail.TabIndex = 68
        Me.LblCINemail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINemail.UseMnemonic = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(13, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(510, 19)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = StringTable.GetCachedString26648()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINListed
        '
        Me.LblCINListed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINListed.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINListed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINListed.Location = New System.Drawing.Point(386, 129)
        Me.LblCINListed.Name = "LblCINListed"
        Me.LblCINListed.Size = New System.Drawing.Size(137, 23)
        Me.LblCINListed.TabIndex = 66
        Me.LblCINListed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINListed.UseMnemonic = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(386, 106)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(137, 19)
        Me.Label36.TabIndex = 65
        Me.Label36.Text = StringTable.GetCachedString26650()
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINClass
        '
        Me.LblCINClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINClass.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINClass.Location = New System.Drawing.Point(210, 129)
        Me.LblCINClass.Name = "LblCINClass"
        Me.LblCINClass.Size = New System.Drawing.Size(170, 23)
        Me.LblCINClass.TabIndex = 64
        Me.LblCINClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINClass.UseMnemonic = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(210, 106)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(170, 19)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = StringTable.GetCachedString26652()
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINRegNo
        '
        Me.LblCINRegNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINRegNo.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINRegNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINRegNo.Location = New System.Drawing.Point(210, 80)
        Me.LblCINRegNo.Name = "LblCINRegNo"
        Me.LblCINRegNo.Size = New System.Drawing.Size(170, 23)
        Me.LblCINRegNo.TabIndex = 62
        Me.LblCINRegNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINRegNo.UseMnemonic = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(210, 57)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(170, 19)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = StringTable.GetCachedString26654()
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(13, 57)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(191, 19)
        Me.Label26.TabIndex = 60
        Me.Label26.Text = StringTable.GetCachedString26655()
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINStatus
        '
        Me.LblCINStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINStatus.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINStatus.Location = New System.Drawing.Point(386, 80)
        Me.LblCINStatus.Name = "LblCINStatus"
        Me.LblCINStatus.Size = New System.Drawing.Size(137, 23)
        Me.LblCINStatus.TabIndex = 59
        Me.LblCINStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINStatus.UseMnemonic = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(386, 57)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(137, 19)
        Me.Label34.TabIndex = 58
        Me.Label34.Text = StringTable.GetCachedString2873()
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINRegDate
        '
        Me.LblCINRegDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINRegDate.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINRegDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINRegDate.Location = New System.Drawing.Point(13, 80)
        Me.LblCINRegDate.Name = "LblCINRegDate"
        Me.LblCINRegDate.Size = New System.Drawing.Size(191, 23)
        Me.LblCINRegDate.TabIndex = 57
        Me.LblCINRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINRegDate.UseMnemonic = False
        '
        'LblCINCategory
        '
        Me.LblCINCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINCategory.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINCategory.Location = New System.Drawing.Point(13, 129)
        Me.LblCINCategory.Name = "LblCINCategory"
        Me.LblCINCategory.Size = New System.Drawing.Size(191, 23)
        Me.LblCINCategory.TabIndex = 56
        Me.LblCINCategory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINCategory.UseMnemonic = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(13, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(191, 19)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = StringTable.GetCachedString26659()
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINAddr
        '
        Me.LblCINAddr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINAddr.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINAddr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINAddr.Location = New System.Drawing.Point(13, 228)
        Me.LblCINAddr.Name = "LblCINAddr"
        Me.LblCINAddr.Size = New System.Drawing.Size(510, 43)
        Me.LblCINAddr.TabIndex = 48
        Me.LblCINAddr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINAddr.UseMnemonic = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(13, 205)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(510, 19)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = StringTable.GetCachedString26661()
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCINName
        '
        Me.LblCINName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCINName.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCINName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCINName.Location = New System.Drawing.Point(13, 30)
        Me.LblCINName.Name = "LblCINName"
        Me.LblCINName.Size = New System.Drawing.Size(553, 23)
        Me.LblCINName.TabIndex = 46
        Me.LblCINName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCINName.UseMnemonic = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(13, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(553, 19)
        Me.Label28.TabIndex = 45
        Me.Label28.Text = StringTable.HeaderCaption()
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgDirGrid
        '
        Me.DgDirGrid.AllowUserToAddRows = False
        Me.DgDirGrid.AllowUserToDeleteRows = False
        Me.DgDirGrid.AllowUserToResizeRows = False
        Me.DgDirGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DgDirGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgDirGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDin, Me.DgName, Me.DgDate})
        Me.DgDirGrid.Location = New System.Drawing.Point(14, 58)
        Me.DgDirGrid.Name = "DgDirGrid"
        Me.DgDirGrid.ReadOnly = True
        Me.DgDirGrid.RowHeadersWidth = 20
        Me.DgDirGrid.Size = New System.Drawing.Size(509, 213)
        Me.DgDirGrid.TabIndex = 70
        Me.DgDirGrid.Visible = False
        '
        'DgDin
        '
        Me.DgDin.Frozen = True
        Me.DgDin.HeaderText = StringTable.GetString11621()
        Me.DgDin.Name = "DgDin"
        Me.DgDin.ReadOnly = True
        '
        'DgName
        '
        Me.DgName.HeaderText = StringTable.NameColumnHeader()
        Me.DgName.Name = "DgName"
        Me.DgName.ReadOnly = True
        Me.DgName.Width = 275
        '
        'DgDate
        '
        Me.DgDate.HeaderText = StringTable.CachedString723()
        Me.DgDate.Name = "DgDate"
        Me.DgDate.ReadOnly = True
        '
        'PnlGSTN
        '
        Me.PnlGSTN.BackColor = System.Drawing.Color.Lavender
        Me.PnlGSTN.Controls.Add(Me.LblBusActivities)
        Me.PnlGSTN.Controls.Add(Me.Label45)
        Me.PnlGSTN.Controls.Add(Me.LblConBuss)
        Me.PnlGSTN.Controls.Add(Me.Label44)
        Me.PnlGSTN.Controls.Add(Me.LblGSTINStatus)
        Me.PnlGSTN.Controls.Add(Me.Label43)
        Me.PnlGSTN.Controls.Add(Me.LblPayerType)
        Me.PnlGSTN.Controls.Add(Me.Label42)
        Me.PnlGSTN.Controls.Add(Me.LblDtCancel)
        Me.PnlGSTN.Controls.Add(Me.Label41)
        Me.PnlGSTN.Controls.Add(Me.LblDtReg)
        Me.PnlGSTN.Controls.Add(Me.Label39)
        Me.PnlGSTN.Controls.Add(Me.LblSJursidiction)
        Me.PnlGSTN.Controls.Add(Me.Label40)
        Me.PnlGSTN.Controls.Add(Me.LblCJurisdiction)
        Me.PnlGSTN.Controls.Add(Me.Label38)
        Me.PnlGSTN.Controls.Add(Me.LblGSTN)
        Me.PnlGSTN.Controls.Add(Me.Label35)
        Me.PnlGSTN.Controls.Add(Me.LblLegalName)
        Me.PnlGSTN.Controls.Add(Me.Label53)
        Me.PnlGSTN.Location = New System.Drawing.Point(18, 30)
        Me.PnlGSTN.Name = "PnlGSTN"
        Me.PnlGSTN.Size = New System.Drawing.Size(579, 281)
        Me.PnlGSTN.TabIndex = 73
        Me.PnlGSTN.Visible = False
        '
        'LblBusActivities
        '
        Me.LblBusActivities.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBusActivities.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBusActivities.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblBusActivities.Location = New System.Drawing.Point(210, 252)
        Me.LblBusActivities.Name = "LblBusActivities"
        Me.LblBusActivities.Size = New System.Drawing.Size(355, 23)
        Me.LblBusActivities.TabIndex = 64
        Me.LblBusActivities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblBusActivities.UseMnemonic = False
        Me.LblBusActivities.Visible = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(210, 230)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(355, 19)
        Me.Label45.TabIndex = 63
        Me.Label45.Text = StringTable.CachedString26332()
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label45.Visible = False
        '
        'LblConBuss
        '
        Me.LblConBuss.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblConBuss.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConBuss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblConBuss.Location = New System.Drawing.Point(209, 144)
        Me.LblConBuss.Name = "LblConBuss"
        Me.LblConBuss.Size = New System.Drawing.Size(356, 23)
        Me.LblConBuss.TabIndex = 62
        Me.LblConBuss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblConBuss.UseMnemonic = False
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(209, 122)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(356, 19)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = StringTable.CachedString26334()
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTINStatus
        '
        Me.LblGSTINStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblGSTINStatus.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTINStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblGSTINStatus.Location = New System.Drawing.Point(209, 202)
        Me.LblGSTINStatus.Name = "LblGSTINStatus"
        Me.LblGSTINStatus.Size = New System.Drawing.Size(356, 23)
        Me.LblGSTINStatus.TabIndex = 60
        Me.LblGSTINStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblGSTINStatus.UseMnemonic = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(209, 180)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(357, 19)
        Me.Label43.TabIndex = 59
        Me.Label43.Text = StringTable.CachedString26336()
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPayerType
        '
        Me.LblPayerType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPayerType.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPayerType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblPayerType.Location = New System.Drawing.Point(13, 202)
        Me.LblPayerType.Name = "LblPayerType"
        Me.LblPayerType.Size = New System.Drawing.Size(191, 23)
        Me.LblPayerType.TabIndex = 58
        Me.LblPayerType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPayerType.UseMnemonic = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(13, 180)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(191, 19)
        Me.Label42.TabIndex = 57
        Me.Label42.Text = StringTable.CachedString26338()
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtCancel
        '
        Me.LblDtCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDtCancel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDtCancel.Location = New System.Drawing.Point(13, 252)
        Me.LblDtCancel.Name = "LblDtCancel"
        Me.LblDtCancel.Size = New System.Drawing.Size(191, 23)
        Me.LblDtCancel.TabIndex = 56
        Me.LblDtCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDtCancel.UseMnemonic = False
        Me.LblDtCancel.Visible = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(13, 230)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(191, 19)
        Me.Label41.TabIndex = 55
        Me.Label41.Text = StringTable.CachedString26340()
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label41.Visible = False
        '
        'LblDtReg
        '
        Me.LblDtReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDtReg.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDtReg.Location = New System.Drawing.Point(13, 144)
        Me.LblDtReg.Name = "LblDtReg"
        Me.LblDtReg.Size = New System.Drawing.Size(191, 23)
        Me.LblDtReg.TabIndex = 54
        Me.LblDtReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDtReg.UseMnemonic = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(13, 122)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(191, 19)
        Me.Label39.TabIndex = 53
        Me.Label39.Text = StringTable.CachedString26342()
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSJursidiction
        '
        Me.LblSJursidiction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSJursidiction.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSJursidiction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSJursidiction.Location = New System.Drawing.Point(406, 87)
        Me.LblSJursidiction.Name = "LblSJursidiction"
        Me.LblSJursidiction.Size = New System.Drawing.Size(159, 23)
        Me.LblSJursidiction.TabIndex = 52
        Me.LblSJursidiction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSJursidiction.UseMnemonic = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(406, 65)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(159, 19)
        Me.Label40.TabIndex = 51
        Me.Label40.Text = StringTable.CachedString26344()
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCJurisdiction
        '
        Me.LblCJurisdiction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCJurisdiction.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCJurisdiction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCJurisdiction.Location = New System.Drawing.Point(209, 87)
        Me.LblCJurisdiction.Name = "LblCJurisdiction"
        Me.LblCJurisdiction.Size = New System.Drawing.Size(191, 23)
        Me.LblCJurisdiction.TabIndex = 50
        Me.LblCJurisdiction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCJurisdiction.UseMnemonic = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(209, 65)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(191, 19)
        Me.Label38.TabIndex = 49
        Me.Label38.Text = StringTable.CachedString26346()
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTN
        '
        Me.LblGSTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblGSTN.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblGSTN.Location = New System.Drawing.Point(12, 87)
        Me.LblGSTN.Name = "LblGSTN"
        Me.LblGSTN.Size = New System.Drawing.Size(191, 23)
        Me.LblGSTN.TabIndex = 48
        Me.LblGSTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblGSTN.UseMnemonic = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(12, 65)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(191, 19)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = StringTable.CachedString26348()
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLegalName
        '
        Me.LblLegalName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblLegalName.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLegalName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLegalName.Location = New System.Drawing.Point(13, 38)
        Me.LblLegalName.Name = "LblLegalName"
        Me.LblLegalName.Size = New System.Drawing.Size(553, 23)
        Me.LblLegalName.TabIndex = 46
        Me.LblLegalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblLegalName.UseMnemonic = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(13, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(553, 19)
        Me.Label53.TabIndex = 45
        Me.Label53.Text = StringTable.CachedString26350()
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaxDetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(616, 327)
        Me.Controls.Add(Me.PnlGSTN)
        Me.Controls.Add(Me.LblWait)
        Me.Controls.Add(Me.LblNUMBER)
        Me.Controls.Add(Me.PanInformation)
        Me.Controls.Add(Me.StaxInformation)
        Me.Controls.Add(Me.TinCstInformation)
        Me.Controls.Add(Me.CinInformation)
        Me.Controls.Add(Me.DinInformation)
        Me.Name = "TaxDetailsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetCachedString26666()
        Me.PanInformation.ResumeLayout(False)
        Me.TinCstInformation.ResumeLayout(False)
        Me.StaxInformation.ResumeLayout(False)
        Me.DinInformation.ResumeLayout(False)
        Me.CinInformation.ResumeLayout(False)
        CType(Me.DgDirGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGSTN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanInformation As System.Windows.Forms.Panel
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents LblEMail As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblAONumber As System.Windows.Forms.Label
    Friend WithEvents LblRangeCode As System.Windows.Forms.Label
    Friend WithEvents LblAOType As System.Windows.Forms.Label
    Friend WithEvents LblAreaCode As System.Windows.Forms.Label
    Friend WithEvents LblWardAddr As System.Windows.Forms.Label
    Friend WithEvents LblWard As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblWait As System.Windows.Forms.Label
    Friend WithEvents TinCstInformation As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblTINStatus As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblTinPAN As System.Windows.Forms.Label
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents LblCST As System.Windows.Forms.Label
    Friend WithEvents LblTIN As System.Windows.Forms.Label
    Friend WithEvents LblRegDate As System.Windows.Forms.Label
    Friend WithEvents LblTINAddress As System.Windows.Forms.Label
    Friend WithEvents LblDealer As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents StaxInformation As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LblSTaxStatus As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents LblDiv As System.Windows.Forms.Label
    Friend WithEvents LblCom As System.Windows.Forms.Label
    Friend WithEvents LblSTaxLocation As System.Windows.Forms.Label
    Friend WithEvents LblSTaxAddress As System.Windows.Forms.Label
    Friend WithEvents LblSTaxName As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents LblPanStatus As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LblNUMBER As System.Windows.Forms.Label
    Friend WithEvents LblTINNote As System.Windows.Forms.Label
    Friend WithEvents LblSTaxNote As System.Windows.Forms.Label
    Friend WithEvents DinInformation As System.Windows.Forms.Panel
    Friend WithEvents LblDINDOB As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblDINFName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LblDINName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CinInformation As System.Windows.Forms.Panel
    Friend WithEvents LblCINCategory As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblCINName As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LblCINStatus As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LblCINRegDate As System.Windows.Forms.Label
    Friend WithEvents LblCINAddr As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblCINRegNo As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents LblCINClass As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LblCINListed As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblCINemail As System.Windows.Forms.Label
    Friend WithEvents DirectorDetButton As System.Windows.Forms.Button
    Friend WithEvents DgDirGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DgDin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlGSTN As System.Windows.Forms.Panel
    Friend WithEvents LblBusActivities As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents LblConBuss As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LblGSTINStatus As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents LblPayerType As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents LblDtCancel As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents LblDtReg As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LblSJursidiction As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents LblCJurisdiction As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LblGSTN As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LblLegalName As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
End Class
End Namespace
