Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankScreen))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.BankNameLabel = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ContactLink = New System.Windows.Forms.Label()
        Me.AccountLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.SummaryPanel = New System.Windows.Forms.Panel()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.HighlightAmountLabel = New System.Windows.Forms.Label()
        Me.PrimaryAmountLabel = New System.Windows.Forms.Label()
        Me.SecondaryValueLabel = New System.Windows.Forms.Label()
        Me.MainValueLabel = New System.Windows.Forms.Label()
        Me.CloseMarkLabel = New System.Windows.Forms.Label()
        Me.TopBannerLabel = New System.Windows.Forms.Label()
        Me.ExtraAmountLabel = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.BankNameLabel)
        Me.MainPanel.Controls.Add(Me.LogoPictureBox)
        Me.MainPanel.Controls.Add(Me.ContactLink)
        Me.MainPanel.Controls.Add(Me.AccountLabel)
        Me.MainPanel.Controls.Add(Me.CloseButton)
        Me.MainPanel.Controls.Add(Me.HeaderLabel)
        Me.MainPanel.Location = New System.Drawing.Point(16, 228)
        Me.MainPanel.Name = "pnlBank"
        Me.MainPanel.Size = New System.Drawing.Size(474, 242)
        Me.MainPanel.TabIndex = 601
        '
        'BankNameLabel
        '
        Me.BankNameLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.BankNameLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankNameLabel.Location = New System.Drawing.Point(227, 78)
        Me.BankNameLabel.Name = "lblQrCode"
        Me.BankNameLabel.Size = New System.Drawing.Size(70, 85)
        Me.BankNameLabel.TabIndex = 612
        Me.BankNameLabel.Text = "Visit ledgerdesk.example For Updates"
        Me.BankNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.White
        Me.LogoPictureBox.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.LogoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LogoPictureBox.Location = New System.Drawing.Point(301, 78)
        Me.LogoPictureBox.Name = "PictureBox4"
        Me.LogoPictureBox.Size = New System.Drawing.Size(150, 150)
        Me.LogoPictureBox.TabIndex = 611
        Me.LogoPictureBox.TabStop = False
        '
        'ContactLink
        '
        Me.ContactLink.BackColor = System.Drawing.Color.White
        Me.ContactLink.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactLink.Location = New System.Drawing.Point(-3, 38)
        Me.ContactLink.Name = "Label91"
        Me.ContactLink.Size = New System.Drawing.Size(476, 28)
        Me.ContactLink.TabIndex = 597
        Me.ContactLink.Text = "ledgerdesk.example"
        Me.ContactLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AccountLabel
        '
        Me.AccountLabel.BackColor = System.Drawing.Color.White
        Me.AccountLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountLabel.Location = New System.Drawing.Point(12, 78)
        Me.AccountLabel.Name = "Label92"
        Me.AccountLabel.Size = New System.Drawing.Size(198, 150)
        Me.AccountLabel.TabIndex = 596
        Me.AccountLabel.Text = "Earn Upto Rs.10,000/- Per Month" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Opportunity of Start EACC Base Downline"
        Me.AccountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CloseButton
        '
        Me.CloseButton.AutoSize = True
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(751, 17)
        Me.CloseButton.Name = "Label93"
        Me.CloseButton.Size = New System.Drawing.Size(14, 14)
        Me.CloseButton.TabIndex = 594
        Me.CloseButton.Text = "X"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.Snow
        Me.HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderLabel.Name = "Label89"
        Me.HeaderLabel.Size = New System.Drawing.Size(472, 33)
        Me.HeaderLabel.TabIndex = 593
        Me.HeaderLabel.Text = "Earn of Rs. 20,000/- with Prepaid SMs"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SummaryPanel
        '
        Me.SummaryPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SummaryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SummaryPanel.Controls.Add(Me.StatusLabel)
        Me.SummaryPanel.Controls.Add(Me.CaptionLabel)
        Me.SummaryPanel.Controls.Add(Me.HighlightAmountLabel)
        Me.SummaryPanel.Controls.Add(Me.PrimaryAmountLabel)
        Me.SummaryPanel.Controls.Add(Me.SecondaryValueLabel)
        Me.SummaryPanel.Controls.Add(Me.MainValueLabel)
        Me.SummaryPanel.Controls.Add(Me.CloseMarkLabel)
        Me.SummaryPanel.Controls.Add(Me.TopBannerLabel)
        Me.SummaryPanel.Controls.Add(Me.ExtraAmountLabel)
        Me.SummaryPanel.Controls.Add(Me.AmountLabel)
        Me.SummaryPanel.Location = New System.Drawing.Point(15, 12)
        Me.SummaryPanel.Name = "Panel1"
        Me.SummaryPanel.Size = New System.Drawing.Size(474, 181)
        Me.SummaryPanel.TabIndex = 602
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StatusLabel.Location = New System.Drawing.Point(0, 156)
        Me.StatusLabel.Name = "lblBatchDate"
        Me.StatusLabel.Size = New System.Drawing.Size(472, 23)
        Me.StatusLabel.TabIndex = 609
        Me.StatusLabel.Text = "Current Date"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.Black
        Me.CaptionLabel.Location = New System.Drawing.Point(247, 134)
        Me.CaptionLabel.Name = "lblCreditNotDisp"
        Me.CaptionLabel.Size = New System.Drawing.Size(145, 15)
        Me.CaptionLabel.TabIndex = 607
        Me.CaptionLabel.Text = "Credit Not Dispatched:"
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HighlightAmountLabel
        '
        Me.HighlightAmountLabel.BackColor = System.Drawing.Color.White
        Me.HighlightAmountLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighlightAmountLabel.ForeColor = System.Drawing.Color.Purple
        Me.HighlightAmountLabel.Location = New System.Drawing.Point(245, 116)
        Me.HighlightAmountLabel.Name = "lblCreditAlloc"
        Me.HighlightAmountLabel.Size = New System.Drawing.Size(141, 9)
        Me.HighlightAmountLabel.TabIndex = 604
        Me.HighlightAmountLabel.Text = "0.00"
        Me.HighlightAmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HighlightAmountLabel.Visible = False
        '
        'PrimaryAmountLabel
        '
        Me.PrimaryAmountLabel.BackColor = System.Drawing.Color.White
        Me.PrimaryAmountLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryAmountLabel.ForeColor = System.Drawing.Color.Navy
        Me.PrimaryAmountLabel.Location = New System.Drawing.Point(242, 63)
        Me.PrimaryAmountLabel.Name = "lblRemUsed"
        Me.PrimaryAmountLabel.Size = New System.Drawing.Size(141, 39)
        Me.PrimaryAmountLabel.TabIndex = 603
        Me.PrimaryAmountLabel.Text = "0000"
        Me.PrimaryAmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SecondaryValueLabel
        '
        Me.SecondaryValueLabel.BackColor = System.Drawing.Color.White
        Me.SecondaryValueLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryValueLabel.ForeColor = System.Drawing.Color.Purple
        Me.SecondaryValueLabel.Location = New System.Drawing.Point(63, 116)
        Me.SecondaryValueLabel.Name = "lblRemAlloc"
        Me.SecondaryValueLabel.Size = New System.Drawing.Size(177, 9)
        Me.SecondaryValueLabel.TabIndex = 602
        Me.SecondaryValueLabel.Text = "00000"
        Me.SecondaryValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SecondaryValueLabel.Visible = False
        '
        'MainValueLabel
        '
        Me.MainValueLabel.BackColor = System.Drawing.Color.White
        Me.MainValueLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainValueLabel.ForeColor = System.Drawing.Color.Navy
        Me.MainValueLabel.Location = New System.Drawing.Point(61, 63)
        Me.MainValueLabel.Name = "lblRemSMs"
        Me.MainValueLabel.Size = New System.Drawing.Size(177, 39)
        Me.MainValueLabel.TabIndex = 596
        Me.MainValueLabel.Text = "0000"
        Me.MainValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CloseMarkLabel
        '
        Me.CloseMarkLabel.AutoSize = True
        Me.CloseMarkLabel.BackColor = System.Drawing.Color.White
        Me.CloseMarkLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseMarkLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseMarkLabel.Location = New System.Drawing.Point(751, 17)
        Me.CloseMarkLabel.Name = "lblOtherDist"
        Me.CloseMarkLabel.Size = New System.Drawing.Size(14, 14)
        Me.CloseMarkLabel.TabIndex = 594
        Me.CloseMarkLabel.Text = "X"
        '
        'TopBannerLabel
        '
        Me.TopBannerLabel.BackColor = System.Drawing.Color.Snow
        Me.TopBannerLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopBannerLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBannerLabel.Location = New System.Drawing.Point(0, 0)
        Me.TopBannerLabel.Name = "lblFrankSMs"
        Me.TopBannerLabel.Size = New System.Drawing.Size(472, 34)
        Me.TopBannerLabel.TabIndex = 593
        Me.TopBannerLabel.Text = "Your Auto earnings is transfered to your bank account regularly."
        Me.TopBannerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExtraAmountLabel
        '
        Me.ExtraAmountLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ExtraAmountLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraAmountLabel.ForeColor = System.Drawing.Color.Purple
        Me.ExtraAmountLabel.Location = New System.Drawing.Point(386, 120)
        Me.ExtraAmountLabel.Name = "lblFrankOp"
        Me.ExtraAmountLabel.Size = New System.Drawing.Size(44, 9)
        Me.ExtraAmountLabel.TabIndex = 606
        Me.ExtraAmountLabel.Text = "00"
        Me.ExtraAmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExtraAmountLabel.Visible = False
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AmountLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountLabel.ForeColor = System.Drawing.Color.Navy
        Me.AmountLabel.Location = New System.Drawing.Point(383, 68)
        Me.AmountLabel.Name = "Label88"
        Me.AmountLabel.Size = New System.Drawing.Size(44, 39)
        Me.AmountLabel.TabIndex = 605
        Me.AmountLabel.Text = "00"
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FooterLabel
        '
        Me.FooterLabel.BackColor = System.Drawing.Color.White
        Me.FooterLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.a(), 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.ForeColor = System.Drawing.Color.Blue
        Me.FooterLabel.Location = New System.Drawing.Point(15, 193)
        Me.FooterLabel.Name = "lblBundleNos"
        Me.FooterLabel.Size = New System.Drawing.Size(476, 35)
        Me.FooterLabel.TabIndex = 603
        Me.FooterLabel.Text = "Visit our website for Updates"
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(507, 480)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.SummaryPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FreeSMS"
        Me.Text = "Free SMs"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryPanel.ResumeLayout(False)
        Me.SummaryPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ContactLink As System.Windows.Forms.Label
    Friend WithEvents AccountLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents ExtraAmountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents HighlightAmountLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryAmountLabel As System.Windows.Forms.Label
    Friend WithEvents SecondaryValueLabel As System.Windows.Forms.Label
    Friend WithEvents MainValueLabel As System.Windows.Forms.Label
    Friend WithEvents CloseMarkLabel As System.Windows.Forms.Label
    Friend WithEvents TopBannerLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
End Class
End Namespace
