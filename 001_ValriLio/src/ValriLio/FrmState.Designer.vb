Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmState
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
        Me.StateGrid = New System.Windows.Forms.DataGridView()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LotTitleLabel = New System.Windows.Forms.Label()
        Me.StateNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StateCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.StateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StateGrid
        '
        Me.StateGrid.AllowUserToAddRows = False
        Me.StateGrid.BackgroundColor = System.Drawing.Color.White
        Me.StateGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StateNameColumn, Me.StateCodeColumn})
        Me.StateGrid.Location = New System.Drawing.Point(223, 47)
        Me.StateGrid.MultiSelect = False
        Me.StateGrid.Name = "DgState"
        Me.StateGrid.RowHeadersWidth = 5
        Me.StateGrid.RowTemplate.Height = 18
        Me.StateGrid.Size = New System.Drawing.Size(368, 462)
        Me.StateGrid.TabIndex = 464
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 2
        Me.ExitButton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.ImageKey = "empty"
        Me.ExitButton.Location = New System.Drawing.Point(770, 6)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "BtnExit"
        Me.ExitButton.Size = New System.Drawing.Size(24, 23)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.icons
        Me.ExitButton.TabIndex = 463
        Me.ExitButton.Text = "r"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'LotTitleLabel
        '
        Me.LotTitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LotTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LotTitleLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LotTitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.LotTitleLabel.Name = "LblLotTitle"
        Me.LotTitleLabel.Size = New System.Drawing.Size(800, 35)
        Me.LotTitleLabel.TabIndex = 465
        Me.LotTitleLabel.Text = "                                  Select Location"
        Me.LotTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StateNameColumn
        '
        Me.StateNameColumn.HeaderText = "Name"
        Me.StateNameColumn.Name = "DgStNm"
        Me.StateNameColumn.ReadOnly = True
        Me.StateNameColumn.Width = 300
        '
        'StateCodeColumn
        '
        Me.StateCodeColumn.HeaderText = "Code"
        Me.StateCodeColumn.Name = "DgSCode"
        Me.StateCodeColumn.ReadOnly = True
        Me.StateCodeColumn.Width = 40
        '
        'StateGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.StateGrid)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.LotTitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Select Location"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Select Location"
        CType(Me.StateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents StateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LotTitleLabel As System.Windows.Forms.Label
    Friend WithEvents StateNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StateCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
