Imports Localization

Namespace Reports
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class PasswordPromptForm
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
            Me.MessageLabel = New System.Windows.Forms.Label()
            Me.InputPanel = New System.Windows.Forms.Panel()
            Me.ProceedButton = New System.Windows.Forms.Button()
            Me.InputTextBox = New System.Windows.Forms.TextBox()
            Me.ButtonPanel = New System.Windows.Forms.Panel()
            Me.OkButton = New System.Windows.Forms.Button()
            Me.NoButton = New System.Windows.Forms.Button()
            Me.YesButton = New System.Windows.Forms.Button()
            Me.InputPanel.SuspendLayout()
            Me.ButtonPanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'MessageLabel
            '
            Me.MessageLabel.BackColor = System.Drawing.Color.White
            Me.MessageLabel.Font = New System.Drawing.Font(StringTable.DB(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MessageLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.MessageLabel.Location = New System.Drawing.Point(-8, -1)
            Me.MessageLabel.Name = StringTable.LookupString15186()
            Me.MessageLabel.Size = New System.Drawing.Size(500, 190)
            Me.MessageLabel.TabIndex = 0
            Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'InputPanel
            '
            Me.InputPanel.BackColor = System.Drawing.Color.Honeydew
            Me.InputPanel.Controls.Add(Me.ProceedButton)
            Me.InputPanel.Controls.Add(Me.InputTextBox)
            Me.InputPanel.Location = New System.Drawing.Point(-8, 190)
            Me.InputPanel.Name = StringTable.LookupString15187()
            Me.InputPanel.Size = New System.Drawing.Size(501, 67)
            Me.InputPanel.TabIndex = 1
            Me.InputPanel.Visible = False
            '
            'ProceedButton
            '
            Me.ProceedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.ProceedButton.Location = New System.Drawing.Point(328, 16)
            Me.ProceedButton.Name = StringTable.GetCachedString2786()
            Me.ProceedButton.Size = New System.Drawing.Size(87, 29)
            Me.ProceedButton.TabIndex = 1
            Me.ProceedButton.Text = StringTable.DecodedText3181()
            Me.ProceedButton.UseVisualStyleBackColor = False
            '
            'InputTextBox
            '
            Me.InputTextBox.Font = New System.Drawing.Font(StringTable.c(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.InputTextBox.Location = New System.Drawing.Point(138, 16)
            Me.InputTextBox.Name = StringTable.LookupString15188()
            Me.InputTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.InputTextBox.Size = New System.Drawing.Size(162, 29)
            Me.InputTextBox.TabIndex = 0
            Me.InputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'ButtonPanel
            '
            Me.ButtonPanel.BackColor = System.Drawing.Color.Honeydew
            Me.ButtonPanel.Controls.Add(Me.OkButton)
            Me.ButtonPanel.Controls.Add(Me.NoButton)
            Me.ButtonPanel.Controls.Add(Me.YesButton)
            Me.ButtonPanel.Location = New System.Drawing.Point(0, 190)
            Me.ButtonPanel.Name = StringTable.LookupString15189()
            Me.ButtonPanel.Size = New System.Drawing.Size(486, 60)
            Me.ButtonPanel.TabIndex = 2
            '
            'OkButton
            '
            Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.OkButton.Font = New System.Drawing.Font(StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OkButton.Location = New System.Drawing.Point(212, 12)
            Me.OkButton.Name = StringTable.LookupString15190()
            Me.OkButton.Size = New System.Drawing.Size(62, 37)
            Me.OkButton.TabIndex = 2
            Me.OkButton.Text = StringTable.LookupString15191()
            Me.OkButton.UseVisualStyleBackColor = False
            '
            'NoButton
            '
            Me.NoButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.NoButton.Font = New System.Drawing.Font(StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NoButton.Location = New System.Drawing.Point(260, 12)
            Me.NoButton.Name = StringTable.LookupString15192()
            Me.NoButton.Size = New System.Drawing.Size(62, 37)
            Me.NoButton.TabIndex = 1
            Me.NoButton.Text = StringTable.DecodedText3197()
            Me.NoButton.UseVisualStyleBackColor = False
            Me.NoButton.Visible = False
            '
            'YesButton
            '
            Me.YesButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.YesButton.Font = New System.Drawing.Font(StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YesButton.Location = New System.Drawing.Point(160, 12)
            Me.YesButton.Name = StringTable.LookupString15193()
            Me.YesButton.Size = New System.Drawing.Size(62, 37)
            Me.YesButton.TabIndex = 0
            Me.YesButton.Text = StringTable.DecodedText3196()
            Me.YesButton.UseVisualStyleBackColor = False
            Me.YesButton.Visible = False
            '
            'PasswordPromptForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.Honeydew
            Me.ClientSize = New System.Drawing.Size(484, 249)
            Me.Controls.Add(Me.MessageLabel)
            Me.Controls.Add(Me.InputPanel)
            Me.Controls.Add(Me.ButtonPanel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
            Me.KeyPreview = True
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = StringTable.LookupString15194()
            Me.Text = StringTable.CachedString430()
            Me.InputPanel.ResumeLayout(False)
            Me.InputPanel.PerformLayout()
            Me.ButtonPanel.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents MessageLabel As Label
        Friend WithEvents InputPanel As Panel
        Friend WithEvents ProceedButton As Button
        Friend WithEvents InputTextBox As TextBox
        Friend WithEvents ButtonPanel As Panel
        Friend WithEvents OkButton As Button
        Friend WithEvents NoButton As Button
        Friend WithEvents YesButton As Button

    End Class
End Namespace
