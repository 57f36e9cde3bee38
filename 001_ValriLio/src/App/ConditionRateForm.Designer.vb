Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConditionRateForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlCondGridRate = New System.Windows.Forms.Panel()
        Me.TxtGhatShort = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtLCharge = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnConRtSelect = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnExcel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.LblQty = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DgCondGridRt = New System.Windows.Forms.DataGridView()
        Me.DgCoRtSr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtGName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtReqQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtShort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtTot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtGoods = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCoRtID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlCondGridRate.SuspendLayout()
        CType(Me.DgCondGridRt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlCondGridRate
        '
        Me.PnlCondGridRate.BackColor = System.Drawing.Color.White
        Me.PnlCondGridRate.Controls.Add(Me.TxtGhatShort)
        Me.PnlCondGridRate.Controls.Add(Me.Label4)
        Me.PnlCondGridRate.Controls.Add(Me.TxtLCharge)
        Me.PnlCondGridRate.Controls.Add(Me.Label5)
        Me.PnlCondGridRate.Controls.Add(Me.BtnConRtSelect)
        Me.PnlCondGridRate.Controls.Add(Me.BtnExcel)
        Me.PnlCondGridRate.Controls.Add(Me.LblUnit)
        Me.PnlCondGridRate.Controls.Add(Me.LblQty)
        Me.PnlCondGridRate.Controls.Add(Me.LblName)
        Me.PnlCondGridRate.Controls.Add(Me.Label3)
        Me.PnlCondGridRate.Controls.Add(Me.Label2)
        Me.PnlCondGridRate.Controls.Add(Me.Label1)
        Me.PnlCondGridRate.Controls.Add(Me.DgCondGridRt)
        Me.PnlCondGridRate.Location = New System.Drawing.Point(0, 3)
        Me.PnlCondGridRate.Name = "PnlCondGridRate"
        Me.PnlCondGridRate.Size = New System.Drawing.Size(692, 488)
        Me.PnlCondGridRate.TabIndex = 671
        Me.PnlCondGridRate.TabStop = True
        '
        'TxtGhatShort
        '
        Me.TxtGhatShort.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGhatShort.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtGhatShort.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhatShort.AllowHelp = False
        Me.TxtGhatShort.AllowsNegative = True
        Me.TxtGhatShort.AllowsSpaces = True
        Me.TxtGhatShort.AllowType = False
        Me.TxtGhatShort.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGhatShort.BackColor = System.Drawing.Color.White
        Me.TxtGhatShort.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGhatShort.CharCase = False
        Me.TxtGhatShort.conStr = Nothing
        Me.TxtGhatShort.DecimalsPlaces = CType(3, Short)
        Me.TxtGhatShort.EnableHelpButton = False
        Me.TxtGhatShort.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGhatShort.ForeColor = System.Drawing.Color.Black
        Me.TxtGhatShort.HasParentCntrl = True
        Me.TxtGhatShort.HelpFieldName = ""
        Me.TxtGhatShort.HelpImage = Nothing
        Me.TxtGhatShort.HelpKeyField = ""
        Me.TxtGhatShort.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGhatShort.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtGhatShort.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhatShort.Location = New System.Drawing.Point(344, 462)
        Me.TxtGhatShort.MaxValue = 999999999999999.0R
        Me.TxtGhatShort.MinValue = 0R
        Me.TxtGhatShort.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Searchable
        Me.TxtGhatShort.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGhatShort.Name = "TxtGhatShort"
        Me.TxtGhatShort.OpenHelpUp = False
        Me.TxtGhatShort.PinCode = False
        Me.TxtGhatShort.Size = New System.Drawing.Size(73, 21)
        Me.TxtGhatShort.TabIndex = 368
        Me.TxtGhatShort.TableName = ""
        Me.TxtGhatShort.Text = "0"
        Me.TxtGhatShort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(222, 464)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 15)
        Me.Label4.TabIndex = 369
        Me.Label4.Text = "G.Hatt Short"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLCharge
        '
        Me.TxtLCharge.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCharge.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtLCharge.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCharge.AllowHelp = False
        Me.TxtLCharge.AllowsNegative = False
        Me.TxtLCharge.AllowsSpaces = True
        Me.TxtLCharge.AllowType = False
        Me.TxtLCharge.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtLCharge.BackColor = System.Drawing.Color.White
        Me.TxtLCharge.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLCharge.CharCase = False
        Me.TxtLCharge.conStr = Nothing
        Me.TxtLCharge.DecimalsPlaces = CType(3, Short)
        Me.TxtLCharge.EnableHelpButton = False
        Me.TxtLCharge.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCharge.ForeColor = System.Drawing.Color.Black
        Me.TxtLCharge.HasParentCntrl = True
        Me.TxtLCharge.HelpFieldName = ""
        Me.TxtLCharge.HelpImage = Nothing
        Me.TxtLCharge.HelpKeyField = ""
        Me.TxtLCharge.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCharge.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtLCharge.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCharge.Location = New System.Drawing.Point(141, 462)
        Me.TxtLCharge.MaxValue = 999999999999999.0R
        Me.TxtLCharge.MinValue = 0R
        Me.TxtLCharge.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Searchable
        Me.TxtLCharge.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtLCharge.Name = "TxtLCharge"
        Me.TxtLCharge.OpenHelpUp = False
        Me.TxtLCharge.PinCode = False
        Me.TxtLCharge.Size = New System.Drawing.Size(73, 21)
        Me.TxtLCharge.TabIndex = 366
        Me.TxtLCharge.TableName = ""
        Me.TxtLCharge.Text = "0"
        Me.TxtLCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 465)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 15)
        Me.Label5.TabIndex = 367
        Me.Label5.Text = "Less Transportation/ "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnConRtSelect
        '
        Me.BtnConRtSelect.BackColor = System.Drawing.Color.Honeydew
        Me.BtnConRtSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnConRtSelect.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnConRtSelect.FlatAppearance.BorderSize = 0
        Me.BtnConRtSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnConRtSelect.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConRtSelect.ForeColor = System.Drawing.Color.Black
        Me.BtnConRtSelect.Location = New System.Drawing.Point(485, 460)
        Me.BtnConRtSelect.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnConRtSelect.Name = "BtnConRtSelect"
        Me.BtnConRtSelect.Size = New System.Drawing.Size(193, 25)
        Me.BtnConRtSelect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.styleMain
        Me.BtnConRtSelect.TabIndex = 113
        Me.BtnConRtSelect.TabStop = False
        Me.BtnConRtSelect.Text = "Select this rate"
        Me.BtnConRtSelect.UseVisualStyleBackColor = False
        '
        'BtnExcel
        '
        Me.BtnExcel.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnExcel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExcel.FlatAppearance.BorderSize = 3
        Me.BtnExcel.Font = New System.Drawing.Font("Bookman Old Style", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcel.Location = New System.Drawing.Point(633, 10)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(45, 36)
        Me.BtnExcel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.styleMain
        Me.BtnExcel.TabIndex = 345
        Me.BtnExcel.TabStop = False
        Me.BtnExcel.Text = "Excel"
        Me.BtnExcel.UseVisualStyleBackColor = False
        '
        'LblUnit
        '
        Me.LblUnit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblUnit.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.ForeColor = System.Drawing.Color.Black
        Me.LblUnit.Location = New System.Drawing.Point(516, 26)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(112, 18)
        Me.LblUnit.TabIndex = 120
        Me.LblUnit.Text = "Unit"
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQty
        '
        Me.LblQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblQty.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQty.ForeColor = System.Drawing.Color.Black
        Me.LblQty.Location = New System.Drawing.Point(434, 26)
        Me.LblQty.Name = "LblQty"
        Me.LblQty.Size = New System.Drawing.Size(75, 18)
        Me.LblQty.TabIndex = 119
        Me.LblQty.Text = "0"
        Me.LblQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblName
        '
        Me.LblName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblName.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblName.ForeColor = System.Drawing.Color.Black
        Me.LblName.Location = New System.Drawing.Point(15, 26)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(413, 18)
        Me.LblName.TabIndex = 118
        Me.LblName.Text = "Name"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(516, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(434, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Req. Qty"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 16)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Goods Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DgCondGridRt
        '
        Me.DgCondGridRt.AllowUserToAddRows = False
        Me.DgCondGridRt.AllowUserToResizeRows = False
        Me.DgCondGridRt.BackgroundColor = System.Drawing.Color.FloralWhite
        Me.DgCondGridRt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgCondGridRt.ColumnHeadersHeight = 40
        Me.DgCondGridRt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCoRtSr, Me.DgCoRtGName, Me.DgCoRtReqQty, Me.DgCoRtStock, Me.DgCoRtShort, Me.DgCoRtRate, Me.DgCoRtTot, Me.DgCoRtGoods, Me.DgCoRtID})
        Me.DgCondGridRt.Location = New System.Drawing.Point(15, 51)
        Me.DgCondGridRt.MultiSelect = False
        Me.DgCondGridRt.Name = "DgCondGridRt"
        Me.DgCondGridRt.ReadOnly = True
        Me.DgCondGridRt.RowHeadersWidth = 5
        Me.DgCondGridRt.RowTemplate.Height = 18
        Me.DgCondGridRt.Size = New System.Drawing.Size(663, 405)
        Me.DgCondGridRt.TabIndex = 7
        '
        'DgCoRtSr
        '
        Me.DgCoRtSr.HeaderText = "Sr"
        Me.DgCoRtSr.Name = "DgCoRtSr"
        Me.DgCoRtSr.ReadOnly = True
        Me.DgCoRtSr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtSr.Width = 30
        '
        'DgCoRtGName
        '
        Me.DgCoRtGName.HeaderText = "Goods Name"
        Me.DgCoRtGName.Name = "DgCoRtGName"
        Me.DgCoRtGName.ReadOnly = True
        Me.DgCoRtGName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgCoRtGName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtGName.Width = 250
        '
        'DgCoRtReqQty
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCoRtReqQty.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgCoRtReqQty.HeaderText = "Req. Qty"
        Me.DgCoRtReqQty.Name = "DgCoRtReqQty"
        Me.DgCoRtReqQty.ReadOnly = True
        Me.DgCoRtReqQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtReqQty.Width = 70
        '
        'DgCoRtStock
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCoRtStock.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgCoRtStock.HeaderText = "Stock"
        Me.DgCoRtStock.Name = "DgCoRtStock"
        Me.DgCoRtStock.ReadOnly = True
        Me.DgCoRtStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtStock.Width = 70
        '
        'DgCoRtShort
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCoRtShort.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgCoRtShort.HeaderText = "Short"
        Me.DgCoRtShort.Name = "DgCoRtShort"
        Me.DgCoRtShort.ReadOnly = True
        Me.DgCoRtShort.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtShort.Width = 70
        '
        'DgCoRtRate
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCoRtRate.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgCoRtRate.HeaderText = "Rate"
        Me.DgCoRtRate.Name = "DgCoRtRate"
        Me.DgCoRtRate.ReadOnly = True
        Me.DgCoRtRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtRate.Width = 60
        '
        'DgCoRtTot
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCoRtTot.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgCoRtTot.HeaderText = "Amount"
        Me.DgCoRtTot.Name = "DgCoRtTot"
        Me.DgCoRtTot.ReadOnly = True
        Me.DgCoRtTot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtTot.Width = 90
        '
        'DgCoRtGoods
        '
        Me.DgCoRtGoods.HeaderText = "Gid"
        Me.DgCoRtGoods.Name = "DgCoRtGoods"
        Me.DgCoRtGoods.ReadOnly = True
        Me.DgCoRtGoods.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtGoods.Visible = False
        '
        'DgCoRtID
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCoRtID.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgCoRtID.HeaderText = "ID"
        Me.DgCoRtID.Name = "DgCoRtID"
        Me.DgCoRtID.ReadOnly = True
        Me.DgCoRtID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCoRtID.Visible = False
        Me.DgCoRtID.Width = 5
        '
        'ConditionRateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(693, 490)
        Me.Controls.Add(Me.PnlCondGridRate)
        Me.KeyPreview = True
        Me.Name = "ConditionRateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rate Form"
        Me.PnlCondGridRate.ResumeLayout(False)
        Me.PnlCondGridRate.PerformLayout()
        CType(Me.DgCondGridRt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlCondGridRate As System.Windows.Forms.Panel
    Friend WithEvents BtnConRtSelect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgCondGridRt As System.Windows.Forms.DataGridView
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents LblQty As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnExcel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtLCharge As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtGhatShort As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DgCoRtSr As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtGName As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtReqQty As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtStock As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtShort As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtRate As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtTot As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtGoods As DataGridViewTextBoxColumn
    Friend WithEvents DgCoRtID As DataGridViewTextBoxColumn
End Class
End Namespace
