<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JsonValidate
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
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblHeader = New System.Windows.Forms.Label()
        Me.btnSchemaDialog = New System.Windows.Forms.Button()
        Me.txtSchemaFile = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnJsonDialog = New System.Windows.Forms.Button()
        Me.txtJsonFile = New System.Windows.Forms.TextBox()
        Me.lblJsFile = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtErrorPath = New System.Windows.Forms.TextBox()
        Me.btnErrPathDialoag = New System.Windows.Forms.Button()
        Me.pnlJsonViewer = New System.Windows.Forms.Panel()
        Me.pnlErrList = New System.Windows.Forms.Panel()
        Me.lblErrHeader = New System.Windows.Forms.Label()
        Me.dgErrList = New System.Windows.Forms.DataGridView()
        Me.cdgLine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgPosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgErrDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgJson = New System.Windows.Forms.DataGridView()
        Me.cdgLineText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnValidate = New System.Windows.Forms.Button()
        Me.pnlJsonViewer.SuspendLayout()
        Me.pnlErrList.SuspendLayout()
        CType(Me.dgErrList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgJson, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(639, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(25, 22)
        Me.BtnClose.TabIndex = 824
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'LblHeader
        '
        Me.LblHeader.BackColor = System.Drawing.SystemColors.Info
        Me.LblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblHeader.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.LblHeader.Location = New System.Drawing.Point(0, 0)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(669, 29)
        Me.LblHeader.TabIndex = 823
        Me.LblHeader.Text = "JSON VALIDATE TOOL"
        Me.LblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblHeader.UseMnemonic = False
        '
        'btnSchemaDialog
        '
        Me.btnSchemaDialog.Location = New System.Drawing.Point(479, 57)
        Me.btnSchemaDialog.Name = "btnSchemaDialog"
        Me.btnSchemaDialog.Size = New System.Drawing.Size(27, 23)
        Me.btnSchemaDialog.TabIndex = 4
        Me.btnSchemaDialog.Text = "..."
        Me.btnSchemaDialog.UseVisualStyleBackColor = True
        '
        'txtSchemaFile
        '
        Me.txtSchemaFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchemaFile.Location = New System.Drawing.Point(99, 58)
        Me.txtSchemaFile.Name = "txtSchemaFile"
        Me.txtSchemaFile.Size = New System.Drawing.Size(374, 21)
        Me.txtSchemaFile.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 828
        Me.Label1.Text = "SCHEMA FILE"
        '
        'btnJsonDialog
        '
        Me.btnJsonDialog.Location = New System.Drawing.Point(479, 31)
        Me.btnJsonDialog.Name = "btnJsonDialog"
        Me.btnJsonDialog.Size = New System.Drawing.Size(27, 23)
        Me.btnJsonDialog.TabIndex = 2
        Me.btnJsonDialog.Text = "..."
        Me.btnJsonDialog.UseVisualStyleBackColor = True
        '
        'txtJsonFile
        '
        Me.txtJsonFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJsonFile.Location = New System.Drawing.Point(99, 32)
        Me.txtJsonFile.Name = "txtJsonFile"
        Me.txtJsonFile.Size = New System.Drawing.Size(374, 21)
        Me.txtJsonFile.TabIndex = 1
        '
        'lblJsFile
        '
        Me.lblJsFile.AutoSize = True
        Me.lblJsFile.BackColor = System.Drawing.Color.Transparent
        Me.lblJsFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJsFile.ForeColor = System.Drawing.Color.Black
        Me.lblJsFile.Location = New System.Drawing.Point(11, 35)
        Me.lblJsFile.Name = "lblJsFile"
        Me.lblJsFile.Size = New System.Drawing.Size(65, 15)
        Me.lblJsFile.TabIndex = 825
        Me.lblJsFile.Text = "JSON FILE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 15)
        Me.Label2.TabIndex = 828
        Me.Label2.Text = "ERROR PATH"
        '
        'txtErrorPath
        '
        Me.txtErrorPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorPath.Location = New System.Drawing.Point(99, 84)
        Me.txtErrorPath.Name = "txtErrorPath"
        Me.txtErrorPath.Size = New System.Drawing.Size(374, 21)
        Me.txtErrorPath.TabIndex = 5
        '
        'btnErrPathDialoag
        '
        Me.btnErrPathDialoag.Location = New System.Drawing.Point(479, 83)
        Me.btnErrPathDialoag.Name = "btnErrPathDialoag"
        Me.btnErrPathDialoag.Size = New System.Drawing.Size(27, 23)
        Me.btnErrPathDialoag.TabIndex = 6
        Me.btnErrPathDialoag.Text = "..."
        Me.btnErrPathDialoag.UseVisualStyleBackColor = True
        '
        'pnlJsonViewer
        '
        Me.pnlJsonViewer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlJsonViewer.Controls.Add(Me.pnlErrList)
        Me.pnlJsonViewer.Controls.Add(Me.dgJson)
        Me.pnlJsonViewer.Location = New System.Drawing.Point(2, 112)
        Me.pnlJsonViewer.Name = "pnlJsonViewer"
        Me.pnlJsonViewer.Size = New System.Drawing.Size(667, 437)
        Me.pnlJsonViewer.TabIndex = 8
        Me.pnlJsonViewer.Visible = False
        '
        'pnlErrList
        '
        Me.pnlErrList.Controls.Add(Me.lblErrHeader)
        Me.pnlErrList.Controls.Add(Me.dgErrList)
        Me.pnlErrList.Location = New System.Drawing.Point(323, 2)
        Me.pnlErrList.Name = "pnlErrList"
        Me.pnlErrList.Size = New System.Drawing.Size(343, 432)
        Me.pnlErrList.TabIndex = 573
        '
        'lblErrHeader
        '
        Me.lblErrHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblErrHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblErrHeader.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblErrHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblErrHeader.Name = "lblErrHeader"
        Me.lblErrHeader.Size = New System.Drawing.Size(343, 28)
        Me.lblErrHeader.TabIndex = 565
        Me.lblErrHeader.Text = "Label2"
        Me.lblErrHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgErrList
        '
        Me.dgErrList.AllowDrop = True
        Me.dgErrList.AllowUserToAddRows = False
        Me.dgErrList.AllowUserToDeleteRows = False
        Me.dgErrList.AllowUserToResizeColumns = False
        Me.dgErrList.AllowUserToResizeRows = False
        Me.dgErrList.BackgroundColor = System.Drawing.Color.White
        Me.dgErrList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgErrList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgErrList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgLine, Me.cdgPosition, Me.cdgErrDesc, Me.cdgValue})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgErrList.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgErrList.Location = New System.Drawing.Point(2, 29)
        Me.dgErrList.Name = "dgErrList"
        Me.dgErrList.ReadOnly = True
        Me.dgErrList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgErrList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgErrList.Size = New System.Drawing.Size(337, 399)
        Me.dgErrList.TabIndex = 8
        '
        'cdgLine
        '
        Me.cdgLine.HeaderText = "LineNo"
        Me.cdgLine.Name = "cdgLine"
        Me.cdgLine.ReadOnly = True
        Me.cdgLine.Width = 50
        '
        'cdgPosition
        '
        Me.cdgPosition.HeaderText = "Position"
        Me.cdgPosition.Name = "cdgPosition"
        Me.cdgPosition.ReadOnly = True
        Me.cdgPosition.Width = 50
        '
        'cdgErrDesc
        '
        Me.cdgErrDesc.HeaderText = "Error Description"
        Me.cdgErrDesc.Name = "cdgErrDesc"
        Me.cdgErrDesc.ReadOnly = True
        Me.cdgErrDesc.Width = 350
        '
        'cdgValue
        '
        Me.cdgValue.HeaderText = "Value"
        Me.cdgValue.Name = "cdgValue"
        Me.cdgValue.ReadOnly = True
        Me.cdgValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgJson
        '
        Me.dgJson.AllowUserToAddRows = False
        Me.dgJson.AllowUserToDeleteRows = False
        Me.dgJson.AllowUserToResizeColumns = False
        Me.dgJson.AllowUserToResizeRows = False
        Me.dgJson.BackgroundColor = System.Drawing.Color.White
        Me.dgJson.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgJson.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgJson.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgJson.ColumnHeadersVisible = False
        Me.dgJson.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgLineText})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgJson.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgJson.Location = New System.Drawing.Point(-2, 0)
        Me.dgJson.MultiSelect = False
        Me.dgJson.Name = "dgJson"
        Me.dgJson.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.MintCream
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Purple
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgJson.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgJson.RowHeadersWidth = 60
        Me.dgJson.Size = New System.Drawing.Size(323, 434)
        Me.dgJson.TabIndex = 3
        '
        'cdgLineText
        '
        Me.cdgLineText.HeaderText = "Json"
        Me.cdgLineText.Name = "cdgLineText"
        Me.cdgLineText.ReadOnly = True
        Me.cdgLineText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cdgLineText.Width = 420
        '
        'btnValidate
        '
        Me.btnValidate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnValidate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidate.Location = New System.Drawing.Point(512, 32)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(153, 73)
        Me.btnValidate.TabIndex = 7
        Me.btnValidate.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Validate"
        Me.btnValidate.UseVisualStyleBackColor = False
        '
        'JsonValidate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(669, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnValidate)
        Me.Controls.Add(Me.pnlJsonViewer)
        Me.Controls.Add(Me.btnErrPathDialoag)
        Me.Controls.Add(Me.btnSchemaDialog)
        Me.Controls.Add(Me.txtErrorPath)
        Me.Controls.Add(Me.txtSchemaFile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnJsonDialog)
        Me.Controls.Add(Me.txtJsonFile)
        Me.Controls.Add(Me.lblJsFile)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.LblHeader)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Name = "JsonValidate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlJsonViewer.ResumeLayout(False)
        Me.pnlErrList.ResumeLayout(False)
        CType(Me.dgErrList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgJson, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblHeader As System.Windows.Forms.Label
    Friend WithEvents btnSchemaDialog As System.Windows.Forms.Button
    Friend WithEvents txtSchemaFile As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnJsonDialog As System.Windows.Forms.Button
    Friend WithEvents txtJsonFile As System.Windows.Forms.TextBox
    Friend WithEvents lblJsFile As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtErrorPath As System.Windows.Forms.TextBox
    Friend WithEvents btnErrPathDialoag As System.Windows.Forms.Button
    Friend WithEvents pnlJsonViewer As System.Windows.Forms.Panel
    Friend WithEvents pnlErrList As System.Windows.Forms.Panel
    Friend WithEvents lblErrHeader As System.Windows.Forms.Label
    Friend WithEvents dgErrList As System.Windows.Forms.DataGridView
    Friend WithEvents cdgLine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cdgPosition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cdgErrDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cdgValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgJson As System.Windows.Forms.DataGridView
    Friend WithEvents cdgLineText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnValidate As System.Windows.Forms.Button

End Class
