Imports Localization

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartyMasterForm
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
        Me.PnlGrid = New mySWTOOL.melraRel.PanelGridList()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGREGTYPE = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DgState = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DgDbNm = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DgCrNm = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DgODbNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOCrNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.BtnSave)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = StringTable.DefaultText()
        Me.PnlGrid.DbSourceFile = StringTable.DatabaseFileName()
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDBFile
        Me.PnlGrid.DbTableName = StringTable.TableName()
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(2, 32)
        Me.PnlGrid.Name = StringTable.CachedString689()
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(796, 485)
        Me.PnlGrid.TabIndex = 98
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPARTYNM, Me.DgPType, Me.DgGSTNO, Me.DgGREGTYPE, Me.DgState, Me.DgDbNm, Me.DgCrNm, Me.DgODbNm, Me.DgOCrNm, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(10, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = StringTable.CachedString698()
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(774, 437)
        Me.DGrdLst.TabIndex = 0
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = StringTable.PartyNameField()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPARTYNM.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgPARTYNM.HeaderText = StringTable.PartyNameHeader()
        Me.DgPARTYNM.Name = StringTable.CachedString729()
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 150
        '
        'DgPType
        '
        Me.DgPType.HeaderText = StringTable.PartyTypeHeader()
        Me.DgPType.Name = StringTable.GetString970()
        Me.DgPType.ReadOnly = True
        Me.DgPType.Width = 80
        '
        'DgGSTNO
        '
        Me.DgGSTNO.HeaderText = StringTable.GstNumberHeader()
        Me.DgGSTNO.Name = StringTable.GstNumberColumn()
        '
        'DgGREGTYPE
        '
        Me.DgGREGTYPE.HeaderText = StringTable.CachedString18283()
        Me.DgGREGTYPE.Items.AddRange(New Object() {StringTable.GetText3499(), StringTable.DecodedText3239(), StringTable.GetText3500(), StringTable.DecodedText3113(), StringTable.CachedString561(), StringTable.GetText3501()})
        Me.DgGREGTYPE.Name = StringTable.CachedString18284()
        '
        'DgState
        '
        Me.DgState.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.DgState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DgState.HeaderText = StringTable.CachedString652()
        Me.DgState.MaxDropDownItems = 15
        Me.DgState.Name = StringTable.StateColumn()
        Me.DgState.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgState.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DgDbNm
        '
        Me.DgDbNm.HeaderText = StringTable.CachedString15091()
        Me.DgDbNm.Name = StringTable.LazyString26008()
        Me.DgDbNm.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgDbNm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgDbNm.Width = 150
        '
        'DgCrNm
        '
        Me.DgCrNm.HeaderText = StringTable.StringAt6412()
        Me.DgCrNm.Name = StringTable.LazyString26009()
        Me.DgCrNm.Width = 150
        '
        'DgODbNm
        '
        Me.DgODbNm.HeaderText = StringTable.LazyString26010()
        Me.DgODbNm.Name = StringTable.LazyString26011()
        Me.DgODbNm.ReadOnly = True
        '
        'DgOCrNm
        '
        Me.DgOCrNm.HeaderText = StringTable.LazyString26012()
        Me.DgOCrNm.Name = StringTable.LazyString26013()
        Me.DgOCrNm.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = StringTable.SerialNoField()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgSRNO.HeaderText = StringTable.SerialNoHeader()
        Me.DgSRNO.Name = StringTable.CachedString773()
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Location = New System.Drawing.Point(730, 442)
        Me.BtnSave.Name = StringTable.GetText3601()
        Me.BtnSave.Size = New System.Drawing.Size(56, 40)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = StringTable.CachedString632()
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = StringTable.TitleLabelName()
        Me.Label4.Size = New System.Drawing.Size(800, 31)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = StringTable.LazyString26014()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(772, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = StringTable.CloseButtonName()
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.X
        Me.btn_exit.TabIndex = 102
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = StringTable.CloseButtonText()
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PartyMasterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.LazyString26015()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.LazyString26015()
        Me.PnlGrid.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGREGTYPE As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgState As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgDbNm As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgCrNm As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgODbNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOCrNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
