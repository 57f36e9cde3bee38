Imports Localization

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageListForm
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
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.BtnNmRem = New System.Windows.Forms.Button()
        Me.BtnLstBack = New System.Windows.Forms.Button()
        Me.BtnLstSave = New System.Windows.Forms.Button()
        Me.TxtHlpTxt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.txtSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.ChkSelAll = New System.Windows.Forms.CheckBox()
        Me.BtnAll = New System.Windows.Forms.Button()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.HlpTxt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HlpTy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrid.SuspendLayout()
        Me.PnlEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGrdLst.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font(StringTable.TextFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrdLst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HlpTxt, Me.HlpTy, Me.TabId})
        Me.DGrdLst.Location = New System.Drawing.Point(0, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersVisible = False
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGrdLst.Size = New System.Drawing.Size(542, 164)
        Me.DGrdLst.TabIndex = 0
        '
        'BtnNmRem
        '
        Me.BtnNmRem.BackColor = System.Drawing.Color.Snow
        Me.BtnNmRem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNmRem.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNmRem.ForeColor = System.Drawing.Color.DimGray
        Me.BtnNmRem.Location = New System.Drawing.Point(140, 172)
        Me.BtnNmRem.Name = "BtnNmRem"
        Me.BtnNmRem.Size = New System.Drawing.Size(61, 38)
        Me.BtnNmRem.TabIndex = 3
        Me.BtnNmRem.Text = "&F9"
        Me.BtnNmRem.UseVisualStyleBackColor = False
        '
        'BtnLstBack
        '
        Me.BtnLstBack.BackColor = System.Drawing.Color.White
        Me.BtnLstBack.FlatAppearance.BorderSize = 0
        Me.BtnLstBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLstBack.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLstBack.ForeColor = System.Drawing.Color.Red
        Me.BtnLstBack.Location = New System.Drawing.Point(544, 2)
        Me.BtnLstBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLstBack.Name = "BtnLstBack"
        Me.BtnLstBack.Size = New System.Drawing.Size(25, 23)
        Me.BtnLstBack.TabIndex = 0
        Me.BtnLstBack.TabStop = False
        Me.BtnLstBack.Text = "X"
        Me.BtnLstBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnLstBack.UseVisualStyleBackColor = False
        '
        'BtnLstSave
        '
        Me.BtnLstSave.BackColor = System.Drawing.Color.Honeydew
        Me.BtnLstSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLstSave.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLstSave.ForeColor = System.Drawing.Color.Black
        Me.BtnLstSave.Location = New System.Drawing.Point(502, 6)
        Me.BtnLstSave.Name = "BtnLstSave"
        Me.BtnLstSave.Size = New System.Drawing.Size(61, 38)
        Me.BtnLstSave.TabIndex = 2
        Me.BtnLstSave.Text = "Save [F10]"
        Me.BtnLstSave.UseCompatibleTextRendering = True
        Me.BtnLstSave.UseVisualStyleBackColor = False
        '
        'TxtHlpTxt
        '
        Me.TxtHlpTxt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtHlpTxt.ActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHlpTxt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtHlpTxt.AllowHelp = False
        Me.TxtHlpTxt.AllowsNegative = False
        Me.TxtHlpTxt.AllowsSpaces = True
        Me.TxtHlpTxt.AllowType = False
        Me.TxtHlpTxt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Standard
        Me.TxtHlpTxt.BackColor = System.Drawing.Color.White
        Me.TxtHlpTxt.CharCase = True
        Me.TxtHlpTxt.conStr = Nothing
        Me.TxtHlpTxt.DecimalsPlaces = CType(0, Short)
        Me.TxtHlpTxt.EnableHelpButton = False
        Me.TxtHlpTxt.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHlpTxt.ForeColor = System.Drawing.Color.Black
        Me.TxtHlpTxt.HasParentCntrl = True
        Me.TxtHlpTxt.HelpFieldName = ""
        Me.TxtHlpTxt.HelpImage = Nothing
        Me.TxtHlpTxt.HelpKeyField = ""
        Me.TxtHlpTxt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtHlpTxt.InActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHlpTxt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtHlpTxt.Location = New System.Drawing.Point(70, 14)
        Me.TxtHlpTxt.MaxLength = 100
        Me.TxtHlpTxt.MaxValue = 999999999999999.0R
        Me.TxtHlpTxt.MinValue = 0.0R
        Me.TxtHlpTxt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.am_NONE
        Me.TxtHlpTxt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Online
        Me.TxtHlpTxt.Name = "TxtHlpTxt"
        Me.TxtHlpTxt.OpenHelpUp = False
        Me.TxtHlpTxt.PinCode = False
        Me.TxtHlpTxt.Size = New System.Drawing.Size(426, 21)
        Me.TxtHlpTxt.TabIndex = 0
        Me.TxtHlpTxt.TableName = ""
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.Snow
        Me.BtnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNew.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.ForeColor = System.Drawing.Color.DimGray
        Me.BtnNew.Location = New System.Drawing.Point(6, 172)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(61, 38)
        Me.BtnNew.TabIndex = 1
        Me.BtnNew.Text = "&F2"
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.Snow
        Me.BtnMod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMod.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.ForeColor = System.Drawing.Color.DimGray
        Me.BtnMod.Location = New System.Drawing.Point(73, 172)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(61, 38)
        Me.BtnMod.TabIndex = 2
        Me.BtnMod.Text = "&F3"
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(6, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 15)
        Me.Label20.TabIndex = 184
        Me.Label20.Text = "Name&List"
        '
        'BtnSelect
        '
        Me.BtnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelect.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelect.ForeColor = System.Drawing.Color.DimGray
        Me.BtnSelect.Location = New System.Drawing.Point(481, 171)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(61, 38)
        Me.BtnSelect.TabIndex = 1
        Me.BtnSelect.Text = "Select"
        Me.BtnSelect.UseVisualStyleBackColor = False
        '
        'txtSearch
        '
        Me.txtSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSearch.ActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSearch.AllowHelp = False
        Me.txtSearch.AllowsNegative = False
        Me.txtSearch.AllowsSpaces = True
        Me.txtSearch.AllowType = False
        Me.txtSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Standard
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.CharCase = True
        Me.txtSearch.conStr = Nothing
        Me.txtSearch.DecimalsPlaces = CType(0, Short)
        Me.txtSearch.EnableHelpButton = False
        Me.txtSearch.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Black
        Me.txtSearch.HasParentCntrl = True
        Me.txtSearch.HelpFieldName = ""
        Me.txtSearch.HelpImage = Nothing
        Me.txtSearch.HelpKeyField = ""
        Me.txtSearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtSearch.InActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSearch.Location = New System.Drawing.Point(347, 191)
        Me.txtSearch.MaxLength = 50
        Me.txtSearch.MaxValue = 999999999999999.0R
        Me.txtSearch.MinValue = 0.0R
        Me.txtSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.am_NONE
        Me.txtSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Online
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.OpenHelpUp = False
        Me.txtSearch.PinCode = False
        Me.txtSearch.Size = New System.Drawing.Size(115, 21)
        Me.txtSearch.TabIndex = 5
        Me.txtSearch.TableName = ""
        Me.txtSearch.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(344, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Search"
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.BtnPrint)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.BtnSelect)
        Me.PnlGrid.Controls.Add(Me.BtnNmRem)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.ChkSelAll)
        Me.PnlGrid.Controls.Add(Me.txtSearch)
        Me.PnlGrid.Controls.Add(Me.BtnAll)
        Me.PnlGrid.Location = New System.Drawing.Point(-1, -1)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.Size = New System.Drawing.Size(572, 215)
        Me.PnlGrid.TabIndex = 0
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.Snow
        Me.BtnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrint.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ForeColor = System.Drawing.Color.DimGray
        Me.BtnPrint.Location = New System.Drawing.Point(273, 172)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(61, 38)
        Me.BtnPrint.TabIndex = 187
        Me.BtnPrint.Text = "&F5"
        Me.BtnPrint.UseVisualStyleBackColor = False
        Me.BtnPrint.Visible = False
        '
        'ChkSelAll
        '
        Me.ChkSelAll.AutoSize = True
        Me.ChkSelAll.Location = New System.Drawing.Point(381, 194)
        Me.ChkSelAll.Name = "ChkSelAll"
        Me.ChkSelAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkSelAll.TabIndex = 186
        Me.ChkSelAll.Text = "Select All"
        Me.ChkSelAll.UseVisualStyleBackColor = True
        Me.ChkSelAll.Visible = False
        '
        'BtnAll
        '
        Me.BtnAll.BackColor = System.Drawing.Color.Snow
        Me.BtnAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAll.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAll.ForeColor = System.Drawing.Color.DimGray
        Me.BtnAll.Location = New System.Drawing.Point(207, 172)
        Me.BtnAll.Name = "BtnAll"
        Me.BtnAll.Size = New System.Drawing.Size(61, 38)
        Me.BtnAll.TabIndex = 188
        Me.BtnAll.Text = "&F6"
        Me.BtnAll.UseVisualStyleBackColor = False
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlEntry.Controls.Add(Me.TxtHlpTxt)
        Me.PnlEntry.Controls.Add(Me.BtnLstSave)
        Me.PnlEntry.Controls.Add(Me.Label20)
        Me.PnlEntry.Location = New System.Drawing.Point(2, 164)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(567, 49)
        Me.PnlEntry.TabIndex = 1
        Me.PnlEntry.Visible = False
        '
        'HlpTxt
        '
        Me.HlpTxt.HeaderText = "Name1"
        Me.HlpTxt.Name = "HlpTxt"
        Me.HlpTxt.ReadOnly = True
        Me.HlpTxt.Width = 525
        '
        'HlpTy
        '
        Me.HlpTy.HeaderText = "Add2"
        Me.HlpTy.Name = "HlpTy"
        Me.HlpTy.ReadOnly = True
        Me.HlpTy.Visible = False
        '
        'TabId
        '
        Me.TabId.HeaderText = "TabId"
        Me.TabId.Name = "TabId"
        Me.TabId.ReadOnly = True
        Me.TabId.Visible = False
        '
        'frmACCTransportList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(571, 213)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnLstBack)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmACCTransportList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnNmRem As Button
    Friend WithEvents BtnLstBack As Button
    Friend WithEvents BtnLstSave As Button
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents TxtHlpTxt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents BtnSelect As Button
    Friend WithEvents txtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents PnlGrid As Panel
    Friend WithEvents PnlEntry As Panel
    Friend WithEvents ChkSelAll As CheckBox
    Friend WithEvents BtnPrint As Button
    Friend WithEvents BtnAll As Button
    Friend WithEvents HlpTxt As DataGridViewTextBoxColumn
    Friend WithEvents HlpTy As DataGridViewTextBoxColumn
    Friend WithEvents TabId As DataGridViewTextBoxColumn
End Class
End Namespace
