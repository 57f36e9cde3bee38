Imports Localization

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JournalVoucherForm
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDEPRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCalcAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcTypeid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.btnRefresh = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnLedger = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClrJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnViewJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.TxtAcc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkDetail = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblTotalCal = New System.Windows.Forms.Label()
        Me.BtnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.BtnAutoJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 2
        Me.BtnExit.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Maroon
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExit.ImageKey = StringTable.ImageKeyText()
        Me.BtnExit.Location = New System.Drawing.Point(768, 0)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = StringTable.StringAt6549()
        Me.BtnExit.Size = New System.Drawing.Size(29, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.BtnExit.TabIndex = 99
        Me.BtnExit.Text = StringTable.ExitText()
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = StringTable.TitleLabelName()
        Me.LblTitle.Size = New System.Drawing.Size(800, 29)
        Me.LblTitle.TabIndex = 100
        Me.LblTitle.Text = StringTable.LookupString23387()
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.ColumnHeadersHeight = 40
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPARTYNM, Me.DgDEPRATE, Me.DgAmount, Me.DgCalcAmt, Me.DgJvID, Me.DgAcTypeid, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(67, 62)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = StringTable.CachedString698()
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(678, 353)
        Me.DGrdLst.TabIndex = 1
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = StringTable.NameField()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPARTYNM.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgPARTYNM.HeaderText = StringTable.LookupString23388()
        Me.DgPARTYNM.Name = StringTable.CachedString729()
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 400
        '
        'DgDEPRATE
        '
        Me.DgDEPRATE.DataPropertyName = StringTable.LazyString2297()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DgDEPRATE.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgDEPRATE.HeaderText = StringTable.LookupString23389()
        Me.DgDEPRATE.Name = StringTable.LookupString23390()
        Me.DgDEPRATE.Width = 70
        '
        'DgAmount
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAmount.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgAmount.HeaderText = StringTable.AmountText()
        Me.DgAmount.Name = StringTable.LookupString23391()
        Me.DgAmount.ReadOnly = True
        '
        'DgCalcAmt
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCalcAmt.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCalcAmt.HeaderText = StringTable.LookupString23392()
        Me.DgCalcAmt.Name = StringTable.LookupString23393()
        Me.DgCalcAmt.ReadOnly = True
        Me.DgCalcAmt.Width = 80
        '
        'DgJvID
        '
        Me.DgJvID.DataPropertyName = StringTable.LookupString23394()
        Me.DgJvID.HeaderText = StringTable.LookupString23395()
        Me.DgJvID.Name = StringTable.LookupString23396()
        Me.DgJvID.ReadOnly = True
        Me.DgJvID.Visible = False
        '
        'DgAcTypeid
        '
        Me.DgAcTypeid.DataPropertyName = StringTable.TypeField()
        Me.DgAcTypeid.HeaderText = StringTable.LookupString23397()
        Me.DgAcTypeid.Name = StringTable.LookupString23398()
        Me.DgAcTypeid.ReadOnly = True
        Me.DgAcTypeid.Visible = False
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = StringTable.IdField()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgSRNO.HeaderText = StringTable.IdHeader()
        Me.DgSRNO.Name = StringTable.CachedString773()
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Visible = False
        Me.DgSRNO.Width = 5
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.Controls.Add(Me.btnRefresh)
        Me.PnlGrid.Controls.Add(Me.btnLedger)
        Me.PnlGrid.Controls.Add(Me.BtnClrJV)
        Me.PnlGrid.Controls.Add(Me.BtnViewJV)
        Me.PnlGrid.Controls.Add(Me.LblPARTY)
        Me.PnlGrid.Controls.Add(Me.TxtAcc)
        Me.PnlGrid.Controls.Add(Me.ChkDetail)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.LblTotalCal)
        Me.PnlGrid.Controls.Add(Me.BtnPrint)
        Me.PnlGrid.Controls.Add(Me.Label49)
        Me.PnlGrid.Controls.Add(Me.LblTotal)
        Me.PnlGrid.Controls.Add(Me.BtnAutoJV)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Location = New System.Drawing.Point(4, 34)
        Me.PnlGrid.Name = StringTable.CachedString689()
        Me.PnlGrid.Size = New System.Drawing.Size(793, 480)
        Me.PnlGrid.TabIndex = 103
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.White
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnRefresh.FlatAppearance.BorderSize = 2
        Me.btnRefresh.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.ImageKey = StringTable.ImageKeyText()
        Me.btnRefresh.Location = New System.Drawing.Point(359, 420)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRefresh.Name = StringTable.CachedString15055()
        Me.btnRefresh.Size = New System.Drawing.Size(86, 37)
        Me.btnRefresh.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.btnRefresh.TabIndex = 115
        Me.btnRefresh.Text = StringTable.LookupString23399()
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnLedger
        '
        Me.btnLedger.BackColor = System.Drawing.Color.White
        Me.btnLedger.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLedger.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnLedger.FlatAppearance.BorderSize = 2
        Me.btnLedger.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLedger.ForeColor = System.Drawing.Color.Black
        Me.btnLedger.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLedger.ImageKey = StringTable.ImageKeyText()
        Me.btnLedger.Location = New System.Drawing.Point(450, 420)
        Me.btnLedger.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLedger.Name = StringTable.LookupString23400()
        Me.btnLedger.Size = New System.Drawing.Size(75, 37)
        Me.btnLedger.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.btnLedger.TabIndex = 114
        Me.btnLedger.Text = StringTable.LookupString23401()
        Me.btnLedger.UseVisualStyleBackColor = False
        '
        'BtnClrJV
        '
        Me.BtnClrJV.BackColor = System.Drawing.Color.White
        Me.BtnClrJV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnClrJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrJV.FlatAppearance.BorderSize = 2
        Me.BtnClrJV.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrJV.ForeColor = System.Drawing.Color.Black
        Me.BtnClrJV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrJV.ImageKey = StringTable.ImageKeyText()
        Me.BtnClrJV.Location = New System.Drawing.Point(544, 420)
        Me.BtnClrJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrJV.Name = StringTable.LookupString23402()
        Me.BtnClrJV.Size = New System.Drawing.Size(65, 37)
        Me.BtnClrJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.BtnClrJV.TabIndex = 113
        Me.BtnClrJV.Text = StringTable.LookupString23403()
        Me.BtnClrJV.UseVisualStyleBackColor = False
        '
        'BtnViewJV
        '
        Me.BtnViewJV.BackColor = System.Drawing.Color.White
        Me.BtnViewJV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnViewJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewJV.FlatAppearance.BorderSize = 2
        Me.BtnViewJV.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewJV.ForeColor = System.Drawing.Color.Black
        Me.BtnViewJV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewJV.ImageKey = StringTable.ImageKeyText()
        Me.BtnViewJV.Location = New System.Drawing.Point(616, 420)
        Me.BtnViewJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewJV.Name = StringTable.LookupString23404()
        Me.BtnViewJV.Size = New System.Drawing.Size(65, 37)
        Me.BtnViewJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.BtnViewJV.TabIndex = 112
        Me.BtnViewJV.Text = StringTable.LookupString23405()
        Me.BtnViewJV.UseVisualStyleBackColor = False
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(67, 33)
        Me.LblPARTY.Name = StringTable.CachedString618()
        Me.LblPARTY.Size = New System.Drawing.Size(86, 15)
        Me.LblPARTY.TabIndex = 111
        Me.LblPARTY.Text = StringTable.LookupString23406()
        '
        'TxtAcc
        '
        Me.TxtAcc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAcc.ActiveFont = New System.Drawing.Font(StringTable.FixedFontName(), 9.0!)
        Me.TxtAcc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcc.AllowHelp = False
        Me.TxtAcc.AllowsNegative = False
        Me.TxtAcc.AllowsSpaces = True
        Me.TxtAcc.AllowType = False
        Me.TxtAcc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtAcc.BackColor = System.Drawing.Color.White
        Me.TxtAcc.BlankRowAdd = False
        Me.TxtAcc.CharCase = True
        Me.TxtAcc.ChkAll = Nothing
        Me.TxtAcc.conStr = Nothing
        Me.TxtAcc.DbCondition = StringTable.EmptyText()
        Me.TxtAcc.DbFieldNames = New String() {StringTable.NameField(), StringTable.KindField(), StringTable.GetString972(), StringTable.GroupField(), StringTable.TypeField(), StringTable.IdField()}
        Me.TxtAcc.DbFieldWidth = New Integer() {200, 80, 120, 100, 1, 1}
        Me.TxtAcc.DbGridHeadText = New String() {StringTable.NameHeader(), StringTable.KindHeader(), StringTable.GetString973(), StringTable.GroupHeader(), StringTable.TypeHeader(), StringTable.IdHeader()}
        Me.TxtAcc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAcc.DbSourceFile = StringTable.SourceFileText()
        Me.TxtAcc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DbSrcII
        Me.TxtAcc.DbTableName = StringTable.TableText()
        Me.TxtAcc.DecimalsPlaces = CType(0, Short)
        Me.TxtAcc.EnableHelpButton = False
        Me.TxtAcc.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAcc.ForeColor = System.Drawing.Color.Black
        Me.TxtAcc.GrdHlp = Nothing
        Me.TxtAcc.GridAllowSorted = True
        Me.TxtAcc.HasParentCntrl = True
        Me.TxtAcc.HelpFieldName = StringTable.EmptyText()
        Me.TxtAcc.HelpImage = Nothing
        Me.TxtAcc.HelpKeyField = StringTable.EmptyText()
        Me.TxtAcc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAcc.InActiveFont = New System.Drawing.Font(StringTable.FixedFontName(), 9.0!)
        Me.TxtAcc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcc.Location = New System.Drawing.Point(157, 30)
        Me.TxtAcc.MaxValue = 999999999999999.0R
        Me.TxtAcc.MinValue = 0.0R
        Me.TxtAcc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RailwayFlag
        Me.TxtAcc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneFS
        Me.TxtAcc.Name = StringTable.LookupString23407()
        Me.TxtAcc.OpenHelpUp = False
        Me.TxtAcc.PinCode = False
        Me.TxtAcc.ReadOnly = True
        Me.TxtAcc.Size = New System.Drawing.Size(368, 21)
        Me.TxtAcc.TabIndex = 0
        Me.TxtAcc.TableName = StringTable.EmptyText()
        Me.TxtAcc.TxtSearch = Nothing
        '
        'ChkDetail
        '
        Me.ChkDetail.AutoSize = True
        Me.ChkDetail.Location = New System.Drawing.Point(607, 37)
        Me.ChkDetail.Name = StringTable.LookupString23408()
        Me.ChkDetail.Size = New System.Drawing.Size(76, 17)
        Me.ChkDetail.TabIndex = 109
        Me.ChkDetail.Text = StringTable.LookupString23409()
        Me.ChkDetail.UseVisualStyleBackColor = True
        Me.ChkDetail.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(166, 424)
        Me.Label1.Name = StringTable.GetString831()
        Me.Label1.Size = New System.Drawing.Size(106, 15)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = StringTable.LookupString23410()
        '
        'LblTotalCal
        '
        Me.LblTotalCal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotalCal.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalCal.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalCal.Location = New System.Drawing.Point(175, 439)
        Me.LblTotalCal.Name = StringTable.LookupString23411()
        Me.LblTotalCal.Size = New System.Drawing.Size(88, 18)
        Me.LblTotalCal.TabIndex = 107
        Me.LblTotalCal.Text = StringTable.ZeroAmountText()
        Me.LblTotalCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPrint.FlatAppearance.BorderSize = 2
        Me.BtnPrint.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrint.ImageKey = StringTable.ImageKeyText()
        Me.BtnPrint.Location = New System.Drawing.Point(686, 30)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = StringTable.GetCachedString2716()
        Me.BtnPrint.Size = New System.Drawing.Size(59, 28)
        Me.BtnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.BtnPrint.TabIndex = 106
        Me.BtnPrint.Text = StringTable.CachedString15052()
        Me.BtnPrint.UseVisualStyleBackColor = False
        Me.BtnPrint.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(76, 424)
        Me.Label49.Name = StringTable.Label49Name()
        Me.Label49.Size = New System.Drawing.Size(77, 15)
        Me.Label49.TabIndex = 105
        Me.Label49.Text = StringTable.GetString836()
        '
        'LblTotal
        '
        Me.LblTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotal.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.Color.Blue
        Me.LblTotal.Location = New System.Drawing.Point(70, 439)
        Me.LblTotal.Name = StringTable.GetString936()
        Me.LblTotal.Size = New System.Drawing.Size(88, 18)
        Me.LblTotal.TabIndex = 104
        Me.LblTotal.Text = StringTable.ZeroAmountText()
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAutoJV
        '
        Me.BtnAutoJV.BackColor = System.Drawing.Color.White
        Me.BtnAutoJV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnAutoJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAutoJV.FlatAppearance.BorderSize = 2
        Me.BtnAutoJV.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoJV.ForeColor = System.Drawing.Color.Black
        Me.BtnAutoJV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAutoJV.ImageKey = StringTable.ImageKeyText()
        Me.BtnAutoJV.Location = New System.Drawing.Point(686, 420)
        Me.BtnAutoJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAutoJV.Name = StringTable.LookupString23412()
        Me.BtnAutoJV.Size = New System.Drawing.Size(59, 37)
        Me.BtnAutoJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.BtnAutoJV.TabIndex = 103
        Me.BtnAutoJV.Text = StringTable.LookupString23413()
        Me.BtnAutoJV.UseVisualStyleBackColor = False
        '
        'JournalVoucherForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.LookupString23414()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.LookupString23414()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents BtnAutoJV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents BtnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblTotalCal As System.Windows.Forms.Label
    Friend WithEvents ChkDetail As System.Windows.Forms.CheckBox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents TxtAcc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDEPRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCalcAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJvID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcTypeid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnViewJV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnClrJV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRefresh As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnLedger As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
