Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GoodsDetailForm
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgInvDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgInvNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgInvAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJornyDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJornyRno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJornyFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJornyTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTLink = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgInvId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPartyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGoods = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.LblCount = New System.Windows.Forms.Label()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.PnlInvDetGrid = New mySWTOOL.melraRel.PanelGridList()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlInvDetGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.Location = New System.Drawing.Point(555, 2)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Ellipse
        Me.BtnExit.TabIndex = 102
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = "X"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(581, 30)
        Me.LblTitle.TabIndex = 101
        Me.LblTitle.Text = "select one invoicegoods"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.White
        Me.DgGoodsDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGSelect, Me.DgInvDate, Me.DgInvNo, Me.DgInvAmt, Me.DgJornyDate, Me.DgJornyRno, Me.DgJornyFrom, Me.DgJornyTo, Me.DgGName, Me.DgQty, Me.DgRate, Me.DgGTotal, Me.DgDisc, Me.DgGTaxable, Me.DgTLink, Me.DgInvId, Me.DgPartyId, Me.DgGGoods, Me.DgGSrNo})
        Me.DgGoodsDet.Location = New System.Drawing.Point(1, 0)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(580, 284)
        Me.DgGoodsDet.TabIndex = 1
        '
        'DgGSelect
        '
        Me.DgGSelect.HeaderText = "✔"
        Me.DgGSelect.Name = "DgGSelect"
        Me.DgGSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgGSelect.Width = 25
        '
        'DgInvDate
        '
        Me.DgInvDate.HeaderText = "INVDATE"
        Me.DgInvDate.Name = "DgInvDate"
        Me.DgInvDate.ReadOnly = True
        Me.DgInvDate.Width = 70
        '
        'DgInvNo
        '
        Me.DgInvNo.HeaderText = "INVNO"
        Me.DgInvNo.Name = "DgInvNo"
        Me.DgInvNo.ReadOnly = True
        Me.DgInvNo.Width = 68
        '
        'DgInvAmt
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgInvAmt.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgInvAmt.HeaderText = "INVAMT"
        Me.DgInvAmt.Name = "DgInvAmt"
        Me.DgInvAmt.ReadOnly = True
        '
        'DgJornyDate
        '
        Me.DgJornyDate.HeaderText = "Jörnydate"
        Me.DgJornyDate.Name = "DgJornyDate"
        Me.DgJornyDate.ReadOnly = True
        Me.DgJornyDate.Width = 70
        '
        'DgJornyRno
        '
        Me.DgJornyRno.HeaderText = "JornyRNO"
        Me.DgJornyRno.Name = "DgJornyRno"
        Me.DgJornyRno.ReadOnly = True
        '
        'DgJornyFrom
        '
        Me.DgJornyFrom.HeaderText = "Jörny From"
        Me.DgJornyFrom.Name = "DgJornyFrom"
        Me.DgJornyFrom.ReadOnly = True
        '
        'DgJornyTo
        '
        Me.DgJornyTo.HeaderText = "Jörny to"
        Me.DgJornyTo.Name = "DgJornyTo"
        Me.DgJornyTo.ReadOnly = True
        '
        'DgGName
        '
        Me.DgGName.DataPropertyName = "NAME"
        Me.DgGName.HeaderText = "ITEM"
        Me.DgGName.Name = "DgGName"
        '
        'DgQty
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQty.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgQty.HeaderText = "QTY"
        Me.DgQty.Name = "DgQty"
        Me.DgQty.ReadOnly = True
        Me.DgQty.Width = 50
        '
        'DgRate
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRate.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgRate.HeaderText = "RATE"
        Me.DgRate.Name = "DgRate"
        Me.DgRate.ReadOnly = True
        Me.DgRate.Width = 50
        '
        'DgGTotal
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTotal.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgGTotal.HeaderText = "TOTAL"
        Me.DgGTotal.Name = "DgGTotal"
        Me.DgGTotal.ReadOnly = True
        Me.DgGTotal.Width = 80
        '
        'DgDisc
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDisc.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgDisc.HeaderText = "DISC"
        Me.DgDisc.Name = "DgDisc"
        Me.DgDisc.ReadOnly = True
        Me.DgDisc.Width = 50
        '
        'DgGTaxable
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTaxable.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgGTaxable.HeaderText = "TAXABLE"
        Me.DgGTaxable.Name = "DgGTaxable"
        Me.DgGTaxable.ReadOnly = True
        Me.DgGTaxable.Width = 80
        '
        'DgTLink
        '
        Me.DgTLink.HeaderText = "Tlink"
        Me.DgTLink.Name = "DgTLink"
        Me.DgTLink.ReadOnly = True
        '
        'DgInvId
        '
        Me.DgInvId.HeaderText = "InvId"
        Me.DgInvId.Name = "DgInvId"
        Me.DgInvId.Visible = False
        '
        'DgPartyId
        '
        Me.DgPartyId.HeaderText = "Partyid"
        Me.DgPartyId.Name = "DgPartyId"
        Me.DgPartyId.Visible = False
        '
        'DgGGoods
        '
        Me.DgGGoods.DataPropertyName = "GOODS"
        Me.DgGGoods.HeaderText = "GOODS"
        Me.DgGGoods.Name = "DgGGoods"
        Me.DgGGoods.ReadOnly = True
        Me.DgGGoods.Visible = False
        '
        'DgGSrNo
        '
        Me.DgGSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSrNo.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgGSrNo.HeaderText = "SRNO"
        Me.DgGSrNo.Name = "DgGSrNo"
        Me.DgGSrNo.ReadOnly = True
        Me.DgGSrNo.Visible = False
        Me.DgGSrNo.Width = 50
        '
        'BtnSelect
        '
        Me.BtnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSelect.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.BtnSelect.ForeColor = System.Drawing.Color.Black
        Me.BtnSelect.Location = New System.Drawing.Point(512, 286)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(66, 30)
        Me.BtnSelect.TabIndex = 4
        Me.BtnSelect.Text = "Select"
        Me.BtnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSelect.UseVisualStyleBackColor = False
        '
        'LblCount
        '
        Me.LblCount.AutoSize = True
        Me.LblCount.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCount.Location = New System.Drawing.Point(12, 294)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(46, 15)
        Me.LblCount.TabIndex = 106
        Me.LblCount.Text = "Search"
        '
        'TxtSearch
        '
        Me.TxtSearch.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.Location = New System.Drawing.Point(66, 291)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(115, 21)
        Me.TxtSearch.TabIndex = 107
        '
        'PnlInvDetGrid
        '
        Me.PnlInvDetGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlInvDetGrid.Controls.Add(Me.LblCount)
        Me.PnlInvDetGrid.Controls.Add(Me.TxtSearch)
        Me.PnlInvDetGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlInvDetGrid.Controls.Add(Me.BtnSelect)
        Me.PnlInvDetGrid.DbFieldNames = Nothing
        Me.PnlInvDetGrid.DbPassword = "<db-password>"
        Me.PnlInvDetGrid.DbSourceFile = "C:\AldanexDb\MAINMDB.MDB"
        Me.PnlInvDetGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.M_Db
        Me.PnlInvDetGrid.DbTableName = "INVGOODS"
        Me.PnlInvDetGrid.DesignChngOn = False
        Me.PnlInvDetGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlInvDetGrid.Location = New System.Drawing.Point(0, 34)
        Me.PnlInvDetGrid.Name = "PnlInvDetGrid"
        Me.PnlInvDetGrid.SetDbFldToQry = False
        Me.PnlInvDetGrid.Size = New System.Drawing.Size(581, 320)
        Me.PnlInvDetGrid.TabIndex = 103
        Me.PnlInvDetGrid.TabStop = True
        Me.PnlInvDetGrid.TxtSearch = Me.TxtSearch
        '
        'GoodsDetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 354)
        Me.Controls.Add(Me.PnlInvDetGrid)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GoodsDetailForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GoodsDetailForm"
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlInvDetGrid.ResumeLayout(False)
        Me.PnlInvDetGrid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents DgGSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgInvDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgInvNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgInvAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJornyDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJornyRno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJornyFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJornyTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTLink As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgInvId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPartyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGoods As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblCount As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents PnlInvDetGrid As mySWTOOL.melraRel.PanelGridList
End Class
End Namespace
