Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RateGridForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.RateGrid = New System.Windows.Forms.DataGridView()
        Me.FromDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RtValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EcColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SbcColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KkcColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        CType(Me.RateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RateGrid
        '
        Me.RateGrid.AllowUserToAddRows = False
        Me.RateGrid.AllowUserToResizeRows = False
        Me.RateGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.RateGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RateGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FromDateColumn, Me.ToDateColumn, Me.RtValueColumn, Me.EcColumn, Me.SheColumn, Me.SbcColumn, Me.KkcColumn})
        Me.RateGrid.Location = New System.Drawing.Point(103, 126)
        Me.RateGrid.MultiSelect = False
        Me.RateGrid.Name = "DgRate"
        Me.RateGrid.ReadOnly = True
        Me.RateGrid.RowHeadersWidth = 10
        Me.RateGrid.RowTemplate.Height = 18
        Me.RateGrid.Size = New System.Drawing.Size(600, 265)
        Me.RateGrid.TabIndex = 1
        '
        'FromDateColumn
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.FromDateColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.FromDateColumn.HeaderText = "FromDate"
        Me.FromDateColumn.Name = "DgFromDt"
        Me.FromDateColumn.ReadOnly = True
        Me.FromDateColumn.Width = 80
        '
        'ToDateColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ToDateColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.ToDateColumn.HeaderText = "ToDate"
        Me.ToDateColumn.Name = "DgToDt"
        Me.ToDateColumn.ReadOnly = True
        Me.ToDateColumn.Width = 80
        '
        'RtValueColumn
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RtValueColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.RtValueColumn.HeaderText = "Rate"
        Me.RtValueColumn.Name = "DgRt"
        Me.RtValueColumn.ReadOnly = True
        Me.RtValueColumn.Width = 80
        '
        'EcColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EcColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.EcColumn.HeaderText = "Exc(15.9)"
        Me.EcColumn.Name = "DgEC"
        Me.EcColumn.ReadOnly = True
        Me.EcColumn.Width = 80
        '
        'SheColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SheColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.SheColumn.HeaderText = "Ecess(15.B)"
        Me.SheColumn.Name = "DgSHE"
        Me.SheColumn.ReadOnly = True
        Me.SheColumn.Width = 80
        '
        'SbcColumn
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SbcColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.SbcColumn.HeaderText = "SHEC(15.C)"
        Me.SbcColumn.Name = "DgSBC"
        Me.SbcColumn.ReadOnly = True
        Me.SbcColumn.Width = 80
        '
        'KkcColumn
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.KkcColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.KkcColumn.HeaderText = "KKC(15.C)"
        Me.KkcColumn.Name = "DgKKC"
        Me.KkcColumn.ReadOnly = True
        Me.KkcColumn.Width = 80
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Black
        Me.ExitButton.Location = New System.Drawing.Point(774, 1)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "btn_exit"
        Me.ExitButton.Size = New System.Drawing.Size(26, 23)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.icons
        Me.ExitButton.TabIndex = 98
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "r"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "LblTitle"
        Me.TitleLabel.Size = New System.Drawing.Size(800, 28)
        Me.TitleLabel.TabIndex = 97
        Me.TitleLabel.Text = "Work Rate Structure"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RateGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.RateGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RateGridForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "  "
        CType(Me.RateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents RateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FromDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RtValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EcColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SbcColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KkcColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label

End Class
End Namespace
