Namespace Reports
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.chkLedgerAcMaster = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkOpBal = New System.Windows.Forms.CheckBox()
        Me.CancelButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.IncludeHeaderBox = New System.Windows.Forms.CheckBox()
        Me.IncludeFooterBox = New System.Windows.Forms.CheckBox()
        Me.IncludeDateBox = New System.Windows.Forms.CheckBox()
        Me.IncludeTimeBox = New System.Windows.Forms.CheckBox()
        Me.IncludePageNumberBox = New System.Windows.Forms.CheckBox()
        Me.IncludeTotalsBox = New System.Windows.Forms.CheckBox()
        Me.IncludeNotesBox = New System.Windows.Forms.CheckBox()
        Me.IncludeSignatureBox = New System.Windows.Forms.CheckBox()
        Me.IncludeLogoBox = New System.Windows.Forms.CheckBox()
        Me.IncludeBorderBox = New System.Windows.Forms.CheckBox()
        Me.IncludeGridBox = New System.Windows.Forms.CheckBox()
        Me.IncludeSummaryBox = New System.Windows.Forms.CheckBox()
        Me.IncludeAppendixBox = New System.Windows.Forms.CheckBox()
        Me.IncludeIndexBox = New System.Windows.Forms.CheckBox()
        Me.IncludeChartBox = New System.Windows.Forms.CheckBox()
        Me.IncludeCoverBox = New System.Windows.Forms.CheckBox()
        Me.IncludeAuthorBox = New System.Windows.Forms.CheckBox()
        Me.IncludeVersionBox = New System.Windows.Forms.CheckBox()
        Me.IncludeApprovalBox = New System.Windows.Forms.CheckBox()
        Me.IncludeReferenceBox = New System.Windows.Forms.CheckBox()
        Me.IncludeCommentBox = New System.Windows.Forms.CheckBox()
        Me.IncludeAttachmentBox = New System.Windows.Forms.CheckBox()
        Me.IncludeLinksBox = New System.Windows.Forms.CheckBox()
        Me.IncludeFiltersBox = New System.Windows.Forms.CheckBox()
        Me.IncludeHistoryBox = New System.Windows.Forms.CheckBox()
        Me.IncludeArchiveBox = New System.Windows.Forms.CheckBox()
        Me.IncludeDraftBox = New System.Windows.Forms.CheckBox()
        Me.IncludeWatermarkBox = New System.Windows.Forms.CheckBox()
        Me.IncludeSortBox = New System.Windows.Forms.CheckBox()
        Me.IncludeGroupBox = New System.Windows.Forms.CheckBox()
        Me.IncludeExportBox = New System.Windows.Forms.CheckBox()
        Me.Option01 = New System.Windows.Forms.CheckBox()
        Me.Option02 = New System.Windows.Forms.CheckBox()
        Me.Option03 = New System.Windows.Forms.CheckBox()
        Me.Option04 = New System.Windows.Forms.CheckBox()
        Me.Option05 = New System.Windows.Forms.CheckBox()
        Me.Option06 = New System.Windows.Forms.CheckBox()
        Me.Option07 = New System.Windows.Forms.CheckBox()
        Me.Option08 = New System.Windows.Forms.CheckBox()
        Me.Option09 = New System.Windows.Forms.CheckBox()
        Me.Option10 = New System.Windows.Forms.CheckBox()
        Me.Option11 = New System.Windows.Forms.CheckBox()
        Me.Option12 = New System.Windows.Forms.CheckBox()
        Me.Option13 = New System.Windows.Forms.CheckBox()
        Me.Option14 = New System.Windows.Forms.CheckBox()
        Me.Option15 = New System.Windows.Forms.CheckBox()
        Me.Option16 = New System.Windows.Forms.CheckBox()
        Me.Option17 = New System.Windows.Forms.CheckBox()
        Me.Option18 = New System.Windows.Forms.CheckBox()
        Me.Option19 = New System.Windows.Forms.CheckBox()
        Me.Option20 = New System.Windows.Forms.CheckBox()
        Me.Option21 = New System.Windows.Forms.CheckBox()
        Me.Option22 = New System.Windows.Forms.CheckBox()
        Me.Option23 = New System.Windows.Forms.CheckBox()
        Me.Option24 = New System.Windows.Forms.CheckBox()
        Me.Option25 = New System.Windows.Forms.CheckBox()
        Me.Option26 = New System.Windows.Forms.CheckBox()
        Me.Option27 = New System.Windows.Forms.CheckBox()
        Me.Option28 = New System.Windows.Forms.CheckBox()
        Me.Option29 = New System.Windows.Forms.CheckBox()
        Me.Option30 = New System.Windows.Forms.CheckBox()
        Me.Option31 = New System.Windows.Forms.CheckBox()
        Me.Option32 = New System.Windows.Forms.CheckBox()
        Me.Option33 = New System.Windows.Forms.CheckBox()
        Me.Option34 = New System.Windows.Forms.CheckBox()
        Me.Option35 = New System.Windows.Forms.CheckBox()
        Me.Option36 = New System.Windows.Forms.CheckBox()
        Me.Option37 = New System.Windows.Forms.CheckBox()
        Me.Option38 = New System.Windows.Forms.CheckBox()
        Me.chkBPay3 = New System.Windows.Forms.CheckBox()
        Me.chkSal2 = New System.Windows.Forms.CheckBox()
        Me.chkPurc2 = New System.Windows.Forms.CheckBox()
        Me.chkJV2 = New System.Windows.Forms.CheckBox()
        Me.chkCRec2 = New System.Windows.Forms.CheckBox()
        Me.chkCPay2 = New System.Windows.Forms.CheckBox()
        Me.chkBChq2 = New System.Windows.Forms.CheckBox()
        Me.chkBPay2 = New System.Windows.Forms.CheckBox()
        Me.chkSal1 = New System.Windows.Forms.CheckBox()
        Me.chkPurc1 = New System.Windows.Forms.CheckBox()
        Me.chkJV1 = New System.Windows.Forms.CheckBox()
        Me.chkCRec1 = New System.Windows.Forms.CheckBox()
        Me.chkCPay1 = New System.Windows.Forms.CheckBox()
        Me.chkBChq1 = New System.Windows.Forms.CheckBox()
        Me.chkBPay1 = New System.Windows.Forms.CheckBox()
        Me.lblMon12 = New System.Windows.Forms.Label()
        Me.lblMon11 = New System.Windows.Forms.Label()
        Me.lblMon10 = New System.Windows.Forms.Label()
        Me.lblMon9 = New System.Windows.Forms.Label()
        Me.lblMon8 = New System.Windows.Forms.Label()
        Me.lblMon7 = New System.Windows.Forms.Label()
        Me.lblMon6 = New System.Windows.Forms.Label()
        Me.lblMon5 = New System.Windows.Forms.Label()
        Me.lblMon4 = New System.Windows.Forms.Label()
        Me.lblMon3 = New System.Windows.Forms.Label()
        Me.lblMon2 = New System.Windows.Forms.Label()
        Me.lblMon1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ConfirmButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlPswd = New System.Windows.Forms.Panel()
        Me.btnPassBack = New System.Windows.Forms.Button()
        Me.btnProceed = New System.Windows.Forms.Button()
        Me.txtPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ContentPanel.SuspendLayout()
        Me.pnlPswd.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ContentPanel.Controls.Add(Me.chkLedgerAcMaster)
        Me.ContentPanel.Controls.Add(Me.Label3)
        Me.ContentPanel.Controls.Add(Me.chkOpBal)
        Me.ContentPanel.Controls.Add(Me.CancelButton)
        Me.ContentPanel.Controls.Add(Me.TitleLabel)
        Me.ContentPanel.Controls.Add(Me.SubtitleLabel)
        Me.ContentPanel.Controls.Add(Me.StatusLabel)
        Me.ContentPanel.Controls.Add(Me.DescriptionLabel)
        Me.ContentPanel.Controls.Add(Me.HintLabel)
        Me.ContentPanel.Controls.Add(Me.WarningLabel)
        Me.ContentPanel.Controls.Add(Me.FooterLabel)
        Me.ContentPanel.Controls.Add(Me.IncludeHeaderBox)
        Me.ContentPanel.Controls.Add(Me.IncludeFooterBox)
        Me.ContentPanel.Controls.Add(Me.IncludeDateBox)
        Me.ContentPanel.Controls.Add(Me.IncludeTimeBox)
        Me.ContentPanel.Controls.Add(Me.IncludePageNumberBox)
        Me.ContentPanel.Controls.Add(Me.IncludeTotalsBox)
        Me.ContentPanel.Controls.Add(Me.IncludeNotesBox)
        Me.ContentPanel.Controls.Add(Me.IncludeSignatureBox)
        Me.ContentPanel.Controls.Add(Me.IncludeLogoBox)
        Me.ContentPanel.Controls.Add(Me.IncludeBorderBox)
        Me.ContentPanel.Controls.Add(Me.IncludeGridBox)
        Me.ContentPanel.Controls.Add(Me.IncludeSummaryBox)
        Me.ContentPanel.Controls.Add(Me.IncludeAppendixBox)
        Me.ContentPanel.Controls.Add(Me.IncludeIndexBox)
        Me.ContentPanel.Controls.Add(Me.IncludeChartBox)
        Me.ContentPanel.Controls.Add(Me.IncludeCoverBox)
        Me.ContentPanel.Controls.Add(Me.IncludeAuthorBox)
        Me.ContentPanel.Controls.Add(Me.IncludeVersionBox)
        Me.ContentPanel.Controls.Add(Me.IncludeApprovalBox)
        Me.ContentPanel.Controls.Add(Me.IncludeReferenceBox)
        Me.ContentPanel.Controls.Add(Me.IncludeCommentBox)
        Me.ContentPanel.Controls.Add(Me.IncludeAttachmentBox)
        Me.ContentPanel.Controls.Add(Me.IncludeLinksBox)
        Me.ContentPanel.Controls.Add(Me.IncludeFiltersBox)
        Me.ContentPanel.Controls.Add(Me.IncludeHistoryBox)
        Me.ContentPanel.Controls.Add(Me.IncludeArchiveBox)
        Me.ContentPanel.Controls.Add(Me.IncludeDraftBox)
        Me.ContentPanel.Controls.Add(Me.IncludeWatermarkBox)
        Me.ContentPanel.Controls.Add(Me.IncludeSortBox)
        Me.ContentPanel.Controls.Add(Me.IncludeGroupBox)
        Me.ContentPanel.Controls.Add(Me.IncludeExportBox)
        Me.ContentPanel.Controls.Add(Me.Option01)
        Me.ContentPanel.Controls.Add(Me.Option02)
        Me.ContentPanel.Controls.Add(Me.Option03)
        Me.ContentPanel.Controls.Add(Me.Option04)
        Me.ContentPanel.Controls.Add(Me.Option05)
        Me.ContentPanel.Controls.Add(Me.Option06)
        Me.ContentPanel.Controls.Add(Me.Option07)
        Me.ContentPanel.Controls.Add(Me.Option08)
        Me.ContentPanel.Controls.Add(Me.Option09)
        Me.ContentPanel.Controls.Add(Me.Option10)
        Me.ContentPanel.Controls.Add(Me.Option11)
        Me.ContentPanel.Controls.Add(Me.Option12)
        Me.ContentPanel.Controls.Add(Me.Option13)
        Me.ContentPanel.Controls.Add(Me.Option14)
        Me.ContentPanel.Controls.Add(Me.Option15)
        Me.ContentPanel.Controls.Add(Me.Option16)
        Me.ContentPanel.Controls.Add(Me.Option17)
        Me.ContentPanel.Controls.Add(Me.Option18)
        Me.ContentPanel.Controls.Add(Me.Option19)
        Me.ContentPanel.Controls.Add(Me.Option20)
        Me.ContentPanel.Controls.Add(Me.Option21)
        Me.ContentPanel.Controls.Add(Me.Option22)
        Me.ContentPanel.Controls.Add(Me.Option23)
        Me.ContentPanel.Controls.Add(Me.Option24)
        Me.ContentPanel.Controls.Add(Me.Option25)
        Me.ContentPanel.Controls.Add(Me.Option26)
        Me.ContentPanel.Controls.Add(Me.Option27)
        Me.ContentPanel.Controls.Add(Me.Option28)
        Me.ContentPanel.Controls.Add(Me.Option29)
        Me.ContentPanel.Controls.Add(Me.Option30)
        Me.ContentPanel.Controls.Add(Me.Option31)
        Me.ContentPanel.Controls.Add(Me.Option32)
        Me.ContentPanel.Controls.Add(Me.Option33)
        Me.ContentPanel.Controls.Add(Me.Option34)
        Me.ContentPanel.Controls.Add(Me.Option35)
        Me.ContentPanel.Controls.Add(Me.Option36)
        Me.ContentPanel.Controls.Add(Me.Option37)
        Me.ContentPanel.Controls.Add(Me.Option38)
        Me.ContentPanel.Controls.Add(Me.chkBPay3)
        Me.ContentPanel.Controls.Add(Me.chkSal2)
        Me.ContentPanel.Controls.Add(Me.chkPurc2)
        Me.ContentPanel.Controls.Add(Me.chkJV2)
        Me.ContentPanel.Controls.Add(Me.chkCRec2)
        Me.ContentPanel.Controls.Add(Me.chkCPay2)
        Me.ContentPanel.Controls.Add(Me.chkBChq2)
        Me.ContentPanel.Controls.Add(Me.chkBPay2)
        Me.ContentPanel.Controls.Add(Me.chkSal1)
        Me.ContentPanel.Controls.Add(Me.chkPurc1)
        Me.ContentPanel.Controls.Add(Me.chkJV1)
        Me.ContentPanel.Controls.Add(Me.chkCRec1)
        Me.ContentPanel.Controls.Add(Me.chkCPay1)
        Me.ContentPanel.Controls.Add(Me.chkBChq1)
        Me.ContentPanel.Controls.Add(Me.chkBPay1)
        Me.ContentPanel.Controls.Add(Me.lblMon12)
        Me.ContentPanel.Controls.Add(Me.lblMon11)
        Me.ContentPanel.Controls.Add(Me.lblMon10)
        Me.ContentPanel.Controls.Add(Me.lblMon9)
        Me.ContentPanel.Controls.Add(Me.lblMon8)
        Me.ContentPanel.Controls.Add(Me.lblMon7)
        Me.ContentPanel.Controls.Add(Me.lblMon6)
        Me.ContentPanel.Controls.Add(Me.lblMon5)
        Me.ContentPanel.Controls.Add(Me.lblMon4)
        Me.ContentPanel.Controls.Add(Me.lblMon3)
        Me.ContentPanel.Controls.Add(Me.lblMon2)
        Me.ContentPanel.Controls.Add(Me.lblMon1)
        Me.ContentPanel.Controls.Add(Me.Label1)
        Me.ContentPanel.Controls.Add(Me.Label2)
        Me.ContentPanel.Location = New System.Drawing.Point(2, 32)
        Me.ContentPanel.Name = "Panel1"
        Me.ContentPanel.Size = New System.Drawing.Size(796, 485)
        Me.ContentPanel.TabIndex = 290
        '
        'chkLedgerAcMaster
        '
        Me.chkLedgerAcMaster.AutoSize = True
        Me.chkLedgerAcMaster.Location = New System.Drawing.Point(287, 439)
        Me.chkLedgerAcMaster.Name = "chkC12"
        Me.chkLedgerAcMaster.Size = New System.Drawing.Size(137, 17)
        Me.chkLedgerAcMaster.TabIndex = 296
        Me.chkLedgerAcMaster.Text = "ENU_ACC_MAINTAIN"
        Me.chkLedgerAcMaster.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.GhostWhite
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(0, 413)
        Me.Label3.Name = "Label4"
        Me.Label3.Size = New System.Drawing.Size(796, 4)
        Me.Label3.TabIndex = 295
        '
        'chkOpBal
        '
        Me.chkOpBal.AutoSize = True
        Me.chkOpBal.Location = New System.Drawing.Point(160, 439)
        Me.chkOpBal.Name = "chkC13"
        Me.chkOpBal.Size = New System.Drawing.Size(108, 17)
        Me.chkOpBal.TabIndex = 294
        Me.chkOpBal.Text = "SAV_AFFECTED"
        Me.chkOpBal.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.White
        Me.CancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CancelButton.FlatAppearance.BorderSize = 2
        Me.CancelButton.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.Navy
        Me.CancelButton.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(688, 428)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CancelButton.Name = "btnSave"
        Me.CancelButton.Size = New System.Drawing.Size(92, 46)
        Me.CancelButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Black_White
        Me.CancelButton.TabIndex = 201
        Me.CancelButton.Text = "[F5]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.CancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CancelButton.UseMnemonic = False
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.TitleLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(678, 15)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(37, 15)
        Me.TitleLabel.TabIndex = 205
        Me.TitleLabel.Text = "GARP"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.SubtitleLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.SubtitleLabel.Location = New System.Drawing.Point(573, 15)
        Me.SubtitleLabel.Name = "Label2"
        Me.SubtitleLabel.Size = New System.Drawing.Size(70, 15)
        Me.SubtitleLabel.TabIndex = 204
        Me.SubtitleLabel.Text = "ENJOYMENT"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.StatusLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Navy
        Me.StatusLabel.Location = New System.Drawing.Point(507, 15)
        Me.StatusLabel.Name = "Label3"
        Me.StatusLabel.Size = New System.Drawing.Size(27, 15)
        Me.StatusLabel.TabIndex = 203
        Me.StatusLabel.Text = "BAL"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.DescriptionLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.Navy
        Me.DescriptionLabel.Location = New System.Drawing.Point(383, 15)
        Me.DescriptionLabel.Name = "Label5"
        Me.DescriptionLabel.Size = New System.Drawing.Size(98, 15)
        Me.DescriptionLabel.TabIndex = 202
        Me.DescriptionLabel.Text = "ACCOUNTING"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.HintLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.ForeColor = System.Drawing.Color.Navy
        Me.HintLabel.Location = New System.Drawing.Point(310, 15)
        Me.HintLabel.Name = "Label6"
        Me.HintLabel.Size = New System.Drawing.Size(68, 15)
        Me.HintLabel.TabIndex = 201
        Me.HintLabel.Text = "HR SETUP"
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.WarningLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Navy
        Me.WarningLabel.Location = New System.Drawing.Point(229, 15)
        Me.WarningLabel.Name = "Label7"
        Me.WarningLabel.Size = New System.Drawing.Size(54, 15)
        Me.WarningLabel.TabIndex = 200
        Me.WarningLabel.Text = "FINANCE"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.FooterLabel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.ForeColor = System.Drawing.Color.Navy
        Me.FooterLabel.Location = New System.Drawing.Point(132, 15)
        Me.FooterLabel.Name = "Label8"
        Me.FooterLabel.Size = New System.Drawing.Size(72, 15)
        Me.FooterLabel.TabIndex = 199
        Me.FooterLabel.Text = "PAYROLL"
        '
        'IncludeHeaderBox
        '
        Me.IncludeHeaderBox.AutoSize = True
        Me.IncludeHeaderBox.Location = New System.Drawing.Point(688, 297)
        Me.IncludeHeaderBox.Name = "chkC01"
        Me.IncludeHeaderBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeHeaderBox.TabIndex = 87
        Me.IncludeHeaderBox.UseVisualStyleBackColor = True
        '
        'IncludeFooterBox
        '
        Me.IncludeFooterBox.AutoSize = True
        Me.IncludeFooterBox.Location = New System.Drawing.Point(600, 297)
        Me.IncludeFooterBox.Name = "chkC02"
        Me.IncludeFooterBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeFooterBox.TabIndex = 86
        Me.IncludeFooterBox.UseVisualStyleBackColor = True
        '
        'IncludeDateBox
        '
        Me.IncludeDateBox.AutoSize = True
        Me.IncludeDateBox.Location = New System.Drawing.Point(512, 297)
        Me.IncludeDateBox.Name = "chkC03"
        Me.IncludeDateBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeDateBox.TabIndex = 85
        Me.IncludeDateBox.UseVisualStyleBackColor = True
        '
        'IncludeTimeBox
        '
        Me.IncludeTimeBox.AutoSize = True
        Me.IncludeTimeBox.Location = New System.Drawing.Point(424, 297)
        Me.IncludeTimeBox.Name = "chkC04"
        Me.IncludeTimeBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeTimeBox.TabIndex = 84
        Me.IncludeTimeBox.UseVisualStyleBackColor = True
        '
        'IncludePageNumberBox
        '
        Me.IncludePageNumberBox.AutoSize = True
        Me.IncludePageNumberBox.Location = New System.Drawing.Point(336, 297)
        Me.IncludePageNumberBox.Name = "chkC05"
        Me.IncludePageNumberBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludePageNumberBox.TabIndex = 83
        Me.IncludePageNumberBox.UseVisualStyleBackColor = True
        '
        'IncludeTotalsBox
        '
        Me.IncludeTotalsBox.AutoSize = True
        Me.IncludeTotalsBox.Location = New System.Drawing.Point(248, 297)
        Me.IncludeTotalsBox.Name = "chkC06"
        Me.IncludeTotalsBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeTotalsBox.TabIndex = 82
        Me.IncludeTotalsBox.UseVisualStyleBackColor = True
        '
        'IncludeNotesBox
        '
        Me.IncludeNotesBox.AutoSize = True
        Me.IncludeNotesBox.Location = New System.Drawing.Point(160, 297)
        Me.IncludeNotesBox.Name = "chkC14"
        Me.IncludeNotesBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeNotesBox.TabIndex = 81
        Me.IncludeNotesBox.UseVisualStyleBackColor = True
        '
        'IncludeSignatureBox
        '
        Me.IncludeSignatureBox.AutoSize = True
        Me.IncludeSignatureBox.Location = New System.Drawing.Point(688, 266)
        Me.IncludeSignatureBox.Name = "chkC16"
        Me.IncludeSignatureBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeSignatureBox.TabIndex = 77
        Me.IncludeSignatureBox.UseVisualStyleBackColor = True
        '
        'IncludeLogoBox
        '
        Me.IncludeLogoBox.AutoSize = True
        Me.IncludeLogoBox.Location = New System.Drawing.Point(600, 266)
        Me.IncludeLogoBox.Name = "chkC17"
        Me.IncludeLogoBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeLogoBox.TabIndex = 76
        Me.IncludeLogoBox.UseVisualStyleBackColor = True
        '
        'IncludeBorderBox
        '
        Me.IncludeBorderBox.AutoSize = True
        Me.IncludeBorderBox.Location = New System.Drawing.Point(512, 266)
        Me.IncludeBorderBox.Name = "chkC15"
        Me.IncludeBorderBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeBorderBox.TabIndex = 75
        Me.IncludeBorderBox.UseVisualStyleBackColor = True
        '
        'IncludeGridBox
        '
        Me.IncludeGridBox.AutoSize = True
        Me.IncludeGridBox.Location = New System.Drawing.Point(424, 266)
        Me.IncludeGridBox.Name = "chkC19"
        Me.IncludeGridBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeGridBox.TabIndex = 74
        Me.IncludeGridBox.UseVisualStyleBackColor = True
        '
        'IncludeSummaryBox
        '
        Me.IncludeSummaryBox.AutoSize = True
        Me.IncludeSummaryBox.Location = New System.Drawing.Point(336, 266)
        Me.IncludeSummaryBox.Name = "chkC20"
        Me.IncludeSummaryBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeSummaryBox.TabIndex = 73
        Me.IncludeSummaryBox.UseVisualStyleBackColor = True
        '
        'IncludeAppendixBox
        '
        Me.IncludeAppendixBox.AutoSize = True
        Me.IncludeAppendixBox.Location = New System.Drawing.Point(248, 266)
        Me.IncludeAppendixBox.Name = "chkC21"
        Me.IncludeAppendixBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeAppendixBox.TabIndex = 72
        Me.IncludeAppendixBox.UseVisualStyleBackColor = True
        '
        'IncludeIndexBox
        '
        Me.IncludeIndexBox.AutoSize = True
        Me.IncludeIndexBox.Location = New System.Drawing.Point(160, 266)
        Me.IncludeIndexBox.Name = "chkC18"
        Me.IncludeIndexBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeIndexBox.TabIndex = 71
        Me.IncludeIndexBox.UseVisualStyleBackColor = True
        '
        'IncludeChartBox
        '
        Me.IncludeChartBox.AutoSize = True
        Me.IncludeChartBox.Location = New System.Drawing.Point(688, 235)
        Me.IncludeChartBox.Name = "chkC26"
        Me.IncludeChartBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeChartBox.TabIndex = 67
        Me.IncludeChartBox.UseVisualStyleBackColor = True
        '
        'IncludeCoverBox
        '
        Me.IncludeCoverBox.AutoSize = True
        Me.IncludeCoverBox.Location = New System.Drawing.Point(600, 235)
        Me.IncludeCoverBox.Name = "chkC22"
        Me.IncludeCoverBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeCoverBox.TabIndex = 66
        Me.IncludeCoverBox.UseVisualStyleBackColor = True
        '
        'IncludeAuthorBox
        '
        Me.IncludeAuthorBox.AutoSize = True
        Me.IncludeAuthorBox.Location = New System.Drawing.Point(512, 235)
        Me.IncludeAuthorBox.Name = "chkC25"
        Me.IncludeAuthorBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeAuthorBox.TabIndex = 65
        Me.IncludeAuthorBox.UseVisualStyleBackColor = True
        '
        'IncludeVersionBox
        '
        Me.IncludeVersionBox.AutoSize = True
        Me.IncludeVersionBox.Location = New System.Drawing.Point(424, 235)
        Me.IncludeVersionBox.Name = "chkC23"
        Me.IncludeVersionBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeVersionBox.TabIndex = 64
        Me.IncludeVersionBox.UseVisualStyleBackColor = True
        '
        'IncludeApprovalBox
        '
        Me.IncludeApprovalBox.AutoSize = True
        Me.IncludeApprovalBox.Location = New System.Drawing.Point(336, 235)
        Me.IncludeApprovalBox.Name = "chkC28"
        Me.IncludeApprovalBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeApprovalBox.TabIndex = 63
        Me.IncludeApprovalBox.UseVisualStyleBackColor = True
        '
        'IncludeReferenceBox
        '
        Me.IncludeReferenceBox.AutoSize = True
        Me.IncludeReferenceBox.Location = New System.Drawing.Point(248, 235)
        Me.IncludeReferenceBox.Name = "chkC24"
        Me.IncludeReferenceBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeReferenceBox.TabIndex = 62
        Me.IncludeReferenceBox.UseVisualStyleBackColor = True
        '
        'IncludeCommentBox
        '
        Me.IncludeCommentBox.AutoSize = True
        Me.IncludeCommentBox.Location = New System.Drawing.Point(160, 235)
        Me.IncludeCommentBox.Name = "chkC27"
        Me.IncludeCommentBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeCommentBox.TabIndex = 61
        Me.IncludeCommentBox.UseVisualStyleBackColor = True
        '
        'IncludeAttachmentBox
        '
        Me.IncludeAttachmentBox.AutoSize = True
        Me.IncludeAttachmentBox.Location = New System.Drawing.Point(688, 204)
        Me.IncludeAttachmentBox.Name = "chkC29"
        Me.IncludeAttachmentBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeAttachmentBox.TabIndex = 57
        Me.IncludeAttachmentBox.UseVisualStyleBackColor = True
        '
        'IncludeLinksBox
        '
        Me.IncludeLinksBox.AutoSize = True
        Me.IncludeLinksBox.Location = New System.Drawing.Point(600, 204)
        Me.IncludeLinksBox.Name = "chkC33"
        Me.IncludeLinksBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeLinksBox.TabIndex = 56
        Me.IncludeLinksBox.UseVisualStyleBackColor = True
        '
        'IncludeFiltersBox
        '
        Me.IncludeFiltersBox.AutoSize = True
        Me.IncludeFiltersBox.Location = New System.Drawing.Point(512, 204)
        Me.IncludeFiltersBox.Name = "chkC30"
        Me.IncludeFiltersBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeFiltersBox.TabIndex = 55
        Me.IncludeFiltersBox.UseVisualStyleBackColor = True
        '
        'IncludeHistoryBox
        '
        Me.IncludeHistoryBox.AutoSize = True
        Me.IncludeHistoryBox.Location = New System.Drawing.Point(424, 204)
        Me.IncludeHistoryBox.Name = "chkC32"
        Me.IncludeHistoryBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeHistoryBox.TabIndex = 54
        Me.IncludeHistoryBox.UseVisualStyleBackColor = True
        '
        'IncludeArchiveBox
        '
        Me.IncludeArchiveBox.AutoSize = True
        Me.IncludeArchiveBox.Location = New System.Drawing.Point(336, 204)
        Me.IncludeArchiveBox.Name = "chkC31"
        Me.IncludeArchiveBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeArchiveBox.TabIndex = 53
        Me.IncludeArchiveBox.UseVisualStyleBackColor = True
        '
        'IncludeDraftBox
        '
        Me.IncludeDraftBox.AutoSize = True
        Me.IncludeDraftBox.Location = New System.Drawing.Point(248, 204)
        Me.IncludeDraftBox.Name = "chkC36"
        Me.IncludeDraftBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeDraftBox.TabIndex = 52
        Me.IncludeDraftBox.UseVisualStyleBackColor = True
        '
        'IncludeWatermarkBox
        '
        Me.IncludeWatermarkBox.AutoSize = True
        Me.IncludeWatermarkBox.Location = New System.Drawing.Point(160, 204)
        Me.IncludeWatermarkBox.Name = "chkC34"
        Me.IncludeWatermarkBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeWatermarkBox.TabIndex = 51
        Me.IncludeWatermarkBox.UseVisualStyleBackColor = True
        '
        'IncludeSortBox
        '
        Me.IncludeSortBox.AutoSize = True
        Me.IncludeSortBox.Location = New System.Drawing.Point(688, 173)
        Me.IncludeSortBox.Name = "chkC35"
        Me.IncludeSortBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeSortBox.TabIndex = 47
        Me.IncludeSortBox.UseVisualStyleBackColor = True
        '
        'IncludeGroupBox
        '
        Me.IncludeGroupBox.AutoSize = True
        Me.IncludeGroupBox.Location = New System.Drawing.Point(600, 173)
        Me.IncludeGroupBox.Name = "chkC41"
        Me.IncludeGroupBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeGroupBox.TabIndex = 46
        Me.IncludeGroupBox.UseVisualStyleBackColor = True
        '
        'IncludeExportBox
        '
        Me.IncludeExportBox.AutoSize = True
        Me.IncludeExportBox.Location = New System.Drawing.Point(512, 173)
        Me.IncludeExportBox.Name = "chkC37"
        Me.IncludeExportBox.Size = New System.Drawing.Size(15, 14)
        Me.IncludeExportBox.TabIndex = 45
        Me.IncludeExportBox.UseVisualStyleBackColor = True
        '
        'Option01
        '
        Me.Option01.AutoSize = True
        Me.Option01.Location = New System.Drawing.Point(424, 173)
        Me.Option01.Name = "chkC39"
        Me.Option01.Size = New System.Drawing.Size(15, 14)
        Me.Option01.TabIndex = 44
        Me.Option01.UseVisualStyleBackColor = True
        '
        'Option02
        '
        Me.Option02.AutoSize = True
        Me.Option02.Location = New System.Drawing.Point(336, 173)
        Me.Option02.Name = "chkC38"
        Me.Option02.Size = New System.Drawing.Size(15, 14)
        Me.Option02.TabIndex = 43
        Me.Option02.UseVisualStyleBackColor = True
        '
        'Option03
        '
        Me.Option03.AutoSize = True
        Me.Option03.Location = New System.Drawing.Point(248, 173)
        Me.Option03.Name = "chkC44"
        Me.Option03.Size = New System.Drawing.Size(15, 14)
        Me.Option03.TabIndex = 42
        Me.Option03.UseVisualStyleBackColor = True
        '
        'Option04
        '
        Me.Option04.AutoSize = True
        Me.Option04.Location = New System.Drawing.Point(160, 173)
        Me.Option04.Name = "chkC40"
        Me.Option04.Size = New System.Drawing.Size(15, 14)
        Me.Option04.TabIndex = 41
        Me.Option04.UseVisualStyleBackColor = True
        '
        'Option05
        '
        Me.Option05.AutoSize = True
        Me.Option05.Location = New System.Drawing.Point(688, 142)
        Me.Option05.Name = "chkC42"
        Me.Option05.Size = New System.Drawing.Size(15, 14)
        Me.Option05.TabIndex = 37
        Me.Option05.UseVisualStyleBackColor = True
        '
        'Option06
        '
        Me.Option06.AutoSize = True
        Me.Option06.Location = New System.Drawing.Point(600, 142)
        Me.Option06.Name = "chkC43"
        Me.Option06.Size = New System.Drawing.Size(15, 14)
        Me.Option06.TabIndex = 36
        Me.Option06.UseVisualStyleBackColor = True
        '
        'Option07
        '
        Me.Option07.AutoSize = True
        Me.Option07.Location = New System.Drawing.Point(512, 142)
        Me.Option07.Name = "chkC46"
        Me.Option07.Size = New System.Drawing.Size(15, 14)
        Me.Option07.TabIndex = 35
        Me.Option07.UseVisualStyleBackColor = True
        '
        'Option08
        '
        Me.Option08.AutoSize = True
        Me.Option08.Location = New System.Drawing.Point(424, 142)
        Me.Option08.Name = "chkC47"
        Me.Option08.Size = New System.Drawing.Size(15, 14)
        Me.Option08.TabIndex = 34
        Me.Option08.UseVisualStyleBackColor = True
        '
        'Option09
        '
        Me.Option09.AutoSize = True
        Me.Option09.Location = New System.Drawing.Point(336, 142)
        Me.Option09.Name = "chkC45"
        Me.Option09.Size = New System.Drawing.Size(15, 14)
        Me.Option09.TabIndex = 33
        Me.Option09.UseVisualStyleBackColor = True
        '
        'Option10
        '
        Me.Option10.AutoSize = True
        Me.Option10.Location = New System.Drawing.Point(248, 142)
        Me.Option10.Name = "chkC49"
        Me.Option10.Size = New System.Drawing.Size(15, 14)
        Me.Option10.TabIndex = 32
        Me.Option10.UseVisualStyleBackColor = True
        '
        'Option11
        '
        Me.Option11.AutoSize = True
        Me.Option11.Location = New System.Drawing.Point(160, 142)
        Me.Option11.Name = "chkC50"
        Me.Option11.Size = New System.Drawing.Size(15, 14)
        Me.Option11.TabIndex = 31
        Me.Option11.UseVisualStyleBackColor = True
        '
        'Option12
        '
        Me.Option12.AutoSize = True
        Me.Option12.Location = New System.Drawing.Point(688, 111)
        Me.Option12.Name = "chkC48"
        Me.Option12.Size = New System.Drawing.Size(15, 14)
        Me.Option12.TabIndex = 27
        Me.Option12.UseVisualStyleBackColor = True
        '
        'Option13
        '
        Me.Option13.AutoSize = True
        Me.Option13.Location = New System.Drawing.Point(600, 111)
        Me.Option13.Name = "chkC51"
        Me.Option13.Size = New System.Drawing.Size(15, 14)
        Me.Option13.TabIndex = 26
        Me.Option13.UseVisualStyleBackColor = True
        '
        'Option14
        '
        Me.Option14.AutoSize = True
        Me.Option14.Location = New System.Drawing.Point(512, 111)
        Me.Option14.Name = "chkC52"
        Me.Option14.Size = New System.Drawing.Size(15, 14)
        Me.Option14.TabIndex = 25
        Me.Option14.UseVisualStyleBackColor = True
        '
        'Option15
        '
        Me.Option15.AutoSize = True
        Me.Option15.Location = New System.Drawing.Point(424, 111)
        Me.Option15.Name = "chkC53"
        Me.Option15.Size = New System.Drawing.Size(15, 14)
        Me.Option15.TabIndex = 24
        Me.Option15.UseVisualStyleBackColor = True
        '
        'Option16
        '
        Me.Option16.AutoSize = True
        Me.Option16.Location = New System.Drawing.Point(336, 111)
        Me.Option16.Name = "chkC54"
        Me.Option16.Size = New System.Drawing.Size(15, 14)
        Me.Option16.TabIndex = 23
        Me.Option16.UseVisualStyleBackColor = True
        '
        'Option17
        '
        Me.Option17.AutoSize = True
        Me.Option17.Location = New System.Drawing.Point(248, 111)
        Me.Option17.Name = "chkC55"
        Me.Option17.Size = New System.Drawing.Size(15, 14)
        Me.Option17.TabIndex = 22
        Me.Option17.UseVisualStyleBackColor = True
        '
        'Option18
        '
        Me.Option18.AutoSize = True
        Me.Option18.Location = New System.Drawing.Point(160, 111)
        Me.Option18.Name = "chkC56"
        Me.Option18.Size = New System.Drawing.Size(15, 14)
        Me.Option18.TabIndex = 21
        Me.Option18.UseVisualStyleBackColor = True
        '
        'Option19
        '
        Me.Option19.AutoSize = True
        Me.Option19.Location = New System.Drawing.Point(688, 80)
        Me.Option19.Name = "chkC57"
        Me.Option19.Size = New System.Drawing.Size(15, 14)
        Me.Option19.TabIndex = 17
        Me.Option19.UseVisualStyleBackColor = True
        '
        'Option20
        '
        Me.Option20.AutoSize = True
        Me.Option20.Location = New System.Drawing.Point(600, 80)
        Me.Option20.Name = "chkC58"
        Me.Option20.Size = New System.Drawing.Size(15, 14)
        Me.Option20.TabIndex = 16
        Me.Option20.UseVisualStyleBackColor = True
        '
        'Option21
        '
        Me.Option21.AutoSize = True
        Me.Option21.Location = New System.Drawing.Point(512, 80)
        Me.Option21.Name = "chkC59"
        Me.Option21.Size = New System.Drawing.Size(15, 14)
        Me.Option21.TabIndex = 15
        Me.Option21.UseVisualStyleBackColor = True
        '
        'Option22
        '
        Me.Option22.AutoSize = True
        Me.Option22.Location = New System.Drawing.Point(424, 80)
        Me.Option22.Name = "chkC63"
        Me.Option22.Size = New System.Drawing.Size(15, 14)
        Me.Option22.TabIndex = 14
        Me.Option22.UseVisualStyleBackColor = True
        '
        'Option23
        '
        Me.Option23.AutoSize = True
        Me.Option23.Location = New System.Drawing.Point(336, 80)
        Me.Option23.Name = "chkC60"
        Me.Option23.Size = New System.Drawing.Size(15, 14)
        Me.Option23.TabIndex = 13
        Me.Option23.UseVisualStyleBackColor = True
        '
        'Option24
        '
        Me.Option24.AutoSize = True
        Me.Option24.Location = New System.Drawing.Point(248, 80)
        Me.Option24.Name = "chkC62"
        Me.Option24.Size = New System.Drawing.Size(15, 14)
        Me.Option24.TabIndex = 12
        Me.Option24.UseVisualStyleBackColor = True
        '
        'Option25
        '
        Me.Option25.AutoSize = True
        Me.Option25.Location = New System.Drawing.Point(160, 80)
        Me.Option25.Name = "chkC61"
        Me.Option25.Size = New System.Drawing.Size(15, 14)
        Me.Option25.TabIndex = 11
        Me.Option25.UseVisualStyleBackColor = True
        '
        'Option26
        '
        Me.Option26.AutoSize = True
        Me.Option26.Location = New System.Drawing.Point(688, 49)
        Me.Option26.Name = "chkC67"
        Me.Option26.Size = New System.Drawing.Size(15, 14)
        Me.Option26.TabIndex = 7
        Me.Option26.UseVisualStyleBackColor = True
        '
        'Option27
        '
        Me.Option27.AutoSize = True
        Me.Option27.Location = New System.Drawing.Point(600, 49)
        Me.Option27.Name = "chkC64"
        Me.Option27.Size = New System.Drawing.Size(15, 14)
        Me.Option27.TabIndex = 6
        Me.Option27.UseVisualStyleBackColor = True
        '
        'Option28
        '
        Me.Option28.AutoSize = True
        Me.Option28.Location = New System.Drawing.Point(512, 49)
        Me.Option28.Name = "chkC65"
        Me.Option28.Size = New System.Drawing.Size(15, 14)
        Me.Option28.TabIndex = 5
        Me.Option28.UseVisualStyleBackColor = True
        '
        'Option29
        '
        Me.Option29.AutoSize = True
        Me.Option29.Location = New System.Drawing.Point(424, 49)
        Me.Option29.Name = "chkC68"
        Me.Option29.Size = New System.Drawing.Size(15, 14)
        Me.Option29.TabIndex = 4
        Me.Option29.UseVisualStyleBackColor = True
        '
        'Option30
        '
        Me.Option30.AutoSize = True
        Me.Option30.Location = New System.Drawing.Point(336, 49)
        Me.Option30.Name = "chkC69"
        Me.Option30.Size = New System.Drawing.Size(15, 14)
        Me.Option30.TabIndex = 3
        Me.Option30.UseVisualStyleBackColor = True
        '
        'Option31
        '
        Me.Option31.AutoSize = True
        Me.Option31.Location = New System.Drawing.Point(248, 49)
        Me.Option31.Name = "chkC66"
        Me.Option31.Size = New System.Drawing.Size(15, 14)
        Me.Option31.TabIndex = 2
        Me.Option31.UseVisualStyleBackColor = True
        '
        'Option32
        '
        Me.Option32.AutoSize = True
        Me.Option32.Location = New System.Drawing.Point(160, 49)
        Me.Option32.Name = "chkC70"
        Me.Option32.Size = New System.Drawing.Size(15, 14)
        Me.Option32.TabIndex = 1
        Me.Option32.UseVisualStyleBackColor = True
        '
        'Option33
        '
        Me.Option33.AutoSize = True
        Me.Option33.Location = New System.Drawing.Point(688, 388)
        Me.Option33.Name = "chkC71"
        Me.Option33.Size = New System.Drawing.Size(15, 14)
        Me.Option33.TabIndex = 117
        Me.Option33.UseVisualStyleBackColor = True
        '
        'Option34
        '
        Me.Option34.AutoSize = True
        Me.Option34.Location = New System.Drawing.Point(600, 388)
        Me.Option34.Name = "chkC72"
        Me.Option34.Size = New System.Drawing.Size(15, 14)
        Me.Option34.TabIndex = 116
        Me.Option34.UseVisualStyleBackColor = True
        '
        'Option35
        '
        Me.Option35.AutoSize = True
        Me.Option35.Location = New System.Drawing.Point(512, 388)
        Me.Option35.Name = "chkC73"
        Me.Option35.Size = New System.Drawing.Size(15, 14)
        Me.Option35.TabIndex = 115
        Me.Option35.UseVisualStyleBackColor = True
        '
        'Option36
        '
        Me.Option36.AutoSize = True
        Me.Option36.Location = New System.Drawing.Point(424, 388)
        Me.Option36.Name = "chkC74"
        Me.Option36.Size = New System.Drawing.Size(15, 14)
        Me.Option36.TabIndex = 114
        Me.Option36.UseVisualStyleBackColor = True
        '
        'Option37
        '
        Me.Option37.AutoSize = True
        Me.Option37.Location = New System.Drawing.Point(336, 388)
        Me.Option37.Name = "chkC75"
        Me.Option37.Size = New System.Drawing.Size(15, 14)
        Me.Option37.TabIndex = 113
        Me.Option37.UseVisualStyleBackColor = True
        '
        'Option38
        '
        Me.Option38.AutoSize = True
        Me.Option38.Location = New System.Drawing.Point(248, 388)
        Me.Option38.Name = "chkC76"
        Me.Option38.Size = New System.Drawing.Size(15, 14)
        Me.Option38.TabIndex = 112
        Me.Option38.UseVisualStyleBackColor = True
        '
        'chkBPay3
        '
        Me.chkBPay3.AutoSize = True
        Me.chkBPay3.Location = New System.Drawing.Point(160, 388)
        Me.chkBPay3.Name = "chkC77"
        Me.chkBPay3.Size = New System.Drawing.Size(15, 14)
        Me.chkBPay3.TabIndex = 111
        Me.chkBPay3.UseVisualStyleBackColor = True
        '
        'chkSal2
        '
        Me.chkSal2.AutoSize = True
        Me.chkSal2.Location = New System.Drawing.Point(688, 357)
        Me.chkSal2.Name = "chkC78"
        Me.chkSal2.Size = New System.Drawing.Size(15, 14)
        Me.chkSal2.TabIndex = 107
        Me.chkSal2.UseVisualStyleBackColor = True
        '
        'chkPurc2
        '
        Me.chkPurc2.AutoSize = True
        Me.chkPurc2.Location = New System.Drawing.Point(600, 357)
        Me.chkPurc2.Name = "chkC79"
        Me.chkPurc2.Size = New System.Drawing.Size(15, 14)
        Me.chkPurc2.TabIndex = 106
        Me.chkPurc2.UseVisualStyleBackColor = True
        '
        'chkJV2
        '
        Me.chkJV2.AutoSize = True
        Me.chkJV2.Location = New System.Drawing.Point(512, 357)
        Me.chkJV2.Name = "chkC80"
        Me.chkJV2.Size = New System.Drawing.Size(15, 14)
        Me.chkJV2.TabIndex = 105
        Me.chkJV2.UseVisualStyleBackColor = True
        '
        'chkCRec2
        '
        Me.chkCRec2.AutoSize = True
        Me.chkCRec2.Location = New System.Drawing.Point(424, 357)
        Me.chkCRec2.Name = "chkC81"
        Me.chkCRec2.Size = New System.Drawing.Size(15, 14)
        Me.chkCRec2.TabIndex = 104
        Me.chkCRec2.UseVisualStyleBackColor = True
        '
        'chkCPay2
        '
        Me.chkCPay2.AutoSize = True
        Me.chkCPay2.Location = New System.Drawing.Point(336, 357)
        Me.chkCPay2.Name = "chkC82"
        Me.chkCPay2.Size = New System.Drawing.Size(15, 14)
        Me.chkCPay2.TabIndex = 103
        Me.chkCPay2.UseVisualStyleBackColor = True
        '
        'chkBChq2
        '
        Me.chkBChq2.AutoSize = True
        Me.chkBChq2.Location = New System.Drawing.Point(248, 357)
        Me.chkBChq2.Name = "chkC83"
        Me.chkBChq2.Size = New System.Drawing.Size(15, 14)
        Me.chkBChq2.TabIndex = 102
        Me.chkBChq2.UseVisualStyleBackColor = True
        '
        'chkBPay2
        '
        Me.chkBPay2.AutoSize = True
        Me.chkBPay2.Location = New System.Drawing.Point(160, 357)
        Me.chkBPay2.Name = "chkC84"
        Me.chkBPay2.Size = New System.Drawing.Size(15, 14)
        Me.chkBPay2.TabIndex = 101
        Me.chkBPay2.UseVisualStyleBackColor = True
        '
        'chkSal1
        '
        Me.chkSal1.AutoSize = True
        Me.chkSal1.Location = New System.Drawing.Point(688, 326)
        Me.chkSal1.Name = "chkC85"
        Me.chkSal1.Size = New System.Drawing.Size(15, 14)
        Me.chkSal1.TabIndex = 97
        Me.chkSal1.UseVisualStyleBackColor = True
        '
        'chkPurc1
        '
        Me.chkPurc1.AutoSize = True
        Me.chkPurc1.Location = New System.Drawing.Point(600, 326)
        Me.chkPurc1.Name = "chkC86"
        Me.chkPurc1.Size = New System.Drawing.Size(15, 14)
        Me.chkPurc1.TabIndex = 96
        Me.chkPurc1.UseVisualStyleBackColor = True
        '
        'chkJV1
        '
        Me.chkJV1.AutoSize = True
        Me.chkJV1.Location = New System.Drawing.Point(512, 326)
        Me.chkJV1.Name = "chkC87"
        Me.chkJV1.Size = New System.Drawing.Size(15, 14)
        Me.chkJV1.TabIndex = 95
        Me.chkJV1.UseVisualStyleBackColor = True
        '
        'chkCRec1
        '
        Me.chkCRec1.AutoSize = True
        Me.chkCRec1.Location = New System.Drawing.Point(424, 326)
        Me.chkCRec1.Name = "chkC88"
        Me.chkCRec1.Size = New System.Drawing.Size(15, 14)
        Me.chkCRec1.TabIndex = 94
        Me.chkCRec1.UseVisualStyleBackColor = True
        '
        'chkCPay1
        '
        Me.chkCPay1.AutoSize = True
        Me.chkCPay1.Location = New System.Drawing.Point(336, 326)
        Me.chkCPay1.Name = "chkC89"
        Me.chkCPay1.Size = New System.Drawing.Size(15, 14)
        Me.chkCPay1.TabIndex = 93
        Me.chkCPay1.UseVisualStyleBackColor = True
        '
        'chkBChq1
        '
        Me.chkBChq1.AutoSize = True
        Me.chkBChq1.Location = New System.Drawing.Point(248, 326)
        Me.chkBChq1.Name = Localization.StringTable.GetString14653()
        Me.chkBChq1.Size = New System.Drawing.Size(15, 14)
        Me.chkBChq1.TabIndex = 92
        Me.chkBChq1.UseVisualStyleBackColor = True
        '
        'chkBPay1
        '
        Me.chkBPay1.AutoSize = True
        Me.chkBPay1.Location = New System.Drawing.Point(160, 326)
        Me.chkBPay1.Name = Localization.StringTable.GetString14654()
        Me.chkBPay1.Size = New System.Drawing.Size(15, 14)
        Me.chkBPay1.TabIndex = 91
        Me.chkBPay1.UseVisualStyleBackColor = True
        '
        'lblMon12
        '
        Me.lblMon12.AutoSize = True
        Me.lblMon12.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon12.Location = New System.Drawing.Point(18, 294)
        Me.lblMon12.Name = "chkC26B"
        Me.lblMon12.Size = New System.Drawing.Size(70, 16)
        Me.lblMon12.TabIndex = 11
        Me.lblMon12.Text = "YTD BASIC"
        '
        'lblMon11
        '
        Me.lblMon11.AutoSize = True
        Me.lblMon11.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon11.Location = New System.Drawing.Point(18, 263)
        Me.lblMon11.Name = "Label15"
        Me.lblMon11.Size = New System.Drawing.Size(71, 16)
        Me.lblMon11.TabIndex = 10
        Me.lblMon11.Text = "YTD BONUS"
        '
        'lblMon10
        '
        Me.lblMon10.AutoSize = True
        Me.lblMon10.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon10.Location = New System.Drawing.Point(18, 232)
        Me.lblMon10.Name = "chkC26C"
        Me.lblMon10.Size = New System.Drawing.Size(57, 16)
        Me.lblMon10.TabIndex = 9
        Me.lblMon10.Text = "YTD TAX"
        '
        'lblMon9
        '
        Me.lblMon9.AutoSize = True
        Me.lblMon9.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon9.Location = New System.Drawing.Point(18, 201)
        Me.lblMon9.Name = "chkC26D"
        Me.lblMon9.Size = New System.Drawing.Size(75, 16)
        Me.lblMon9.TabIndex = 8
        Me.lblMon9.Text = "YTD GROSS"
        '
        'lblMon8
        '
        Me.lblMon8.AutoSize = True
        Me.lblMon8.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon8.Location = New System.Drawing.Point(18, 170)
        Me.lblMon8.Name = "chkC26A"
        Me.lblMon8.Size = New System.Drawing.Size(52, 16)
        Me.lblMon8.TabIndex = 7
        Me.lblMon8.Text = "YTD FL"
        '
        'lblMon7
        '
        Me.lblMon7.AutoSize = True
        Me.lblMon7.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon7.Location = New System.Drawing.Point(18, 139)
        Me.lblMon7.Name = "Label21"
        Me.lblMon7.Size = New System.Drawing.Size(34, 16)
        Me.lblMon7.TabIndex = 6
        Me.lblMon7.Text = "RET"
        '
        'lblMon6
        '
        Me.lblMon6.AutoSize = True
        Me.lblMon6.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon6.Location = New System.Drawing.Point(18, 108)
        Me.lblMon6.Name = Localization.StringTable.GetString14643()
        Me.lblMon6.Size = New System.Drawing.Size(38, 16)
        Me.lblMon6.TabIndex = 5
        Me.lblMon6.Text = Localization.StringTable.GetString873()
        '
        'lblMon5
        '
        Me.lblMon5.AutoSize = True
        Me.lblMon5.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon5.Location = New System.Drawing.Point(18, 77)
        Me.lblMon5.Name = Localization.StringTable.GetString14644()
        Me.lblMon5.Size = New System.Drawing.Size(33, 16)
        Me.lblMon5.TabIndex = 4
        Me.lblMon5.Text = Localization.StringTable.GetString872()
        '
        'lblMon4
        '
        Me.lblMon4.AutoSize = True
        Me.lblMon4.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon4.Location = New System.Drawing.Point(18, 46)
        Me.lblMon4.Name = Localization.StringTable.GetString14645()
        Me.lblMon4.Size = New System.Drawing.Size(38, 16)
        Me.lblMon4.TabIndex = 3
        Me.lblMon4.Text = Localization.StringTable.GetString871()
        '
        'lblMon3
        '
        Me.lblMon3.AutoSize = True
        Me.lblMon3.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon3.Location = New System.Drawing.Point(18, 385)
        Me.lblMon3.Name = Localization.StringTable.GetString14646()
        Me.lblMon3.Size = New System.Drawing.Size(46, 16)
        Me.lblMon3.TabIndex = 2
        Me.lblMon3.Text = Localization.StringTable.GetString882()
        '
        'lblMon2
        '
        Me.lblMon2.AutoSize = True
        Me.lblMon2.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon2.Location = New System.Drawing.Point(18, 354)
        Me.lblMon2.Name = Localization.StringTable.GetString14647()
        Me.lblMon2.Size = New System.Drawing.Size(63, 16)
        Me.lblMon2.TabIndex = 1
        Me.lblMon2.Text = Localization.StringTable.GetString881()
        '
        'lblMon1
        '
        Me.lblMon1.AutoSize = True
        Me.lblMon1.BackColor = System.Drawing.Color.GhostWhite
        Me.lblMon1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMon1.Location = New System.Drawing.Point(18, 323)
        Me.lblMon1.Name = Localization.StringTable.GetString14648()
        Me.lblMon1.Size = New System.Drawing.Size(57, 16)
        Me.lblMon1.TabIndex = 0
        Me.lblMon1.Text = Localization.StringTable.GetString880()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.GhostWhite
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(-2, 0)
        Me.Label1.Name = Localization.StringTable.GetString831()
        Me.Label1.Size = New System.Drawing.Size(800, 37)
        Me.Label1.TabIndex = 292
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.GhostWhite
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, -2)
        Me.Label2.Name = Localization.StringTable.SideLabelName()
        Me.Label2.Size = New System.Drawing.Size(116, 487)
        Me.Label2.TabIndex = 293
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.White
        Me.ConfirmButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ConfirmButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ConfirmButton.FlatAppearance.BorderSize = 2
        Me.ConfirmButton.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.ForeColor = System.Drawing.Color.Red
        Me.ConfirmButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfirmButton.ImageKey = "(none)"
        Me.ConfirmButton.Location = New System.Drawing.Point(767, 2)
        Me.ConfirmButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ConfirmButton.Name = "btnExit"
        Me.ConfirmButton.Size = New System.Drawing.Size(27, 29)
        Me.ConfirmButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Black_White
        Me.ConfirmButton.TabIndex = 202
        Me.ConfirmButton.Text = "X"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label22"
        Me.Label4.Size = New System.Drawing.Size(800, 34)
        Me.Label4.TabIndex = 291
        Me.Label4.Text = "DEMOTION"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPswd
        '
        Me.pnlPswd.BackColor = System.Drawing.Color.Ivory
        Me.pnlPswd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPswd.Controls.Add(Me.btnPassBack)
        Me.pnlPswd.Controls.Add(Me.btnProceed)
        Me.pnlPswd.Controls.Add(Me.txtPass)
        Me.pnlPswd.Controls.Add(Me.Label6)
        Me.pnlPswd.Location = New System.Drawing.Point(162, 225)
        Me.pnlPswd.Name = "Panel2"
        Me.pnlPswd.Size = New System.Drawing.Size(477, 67)
        Me.pnlPswd.TabIndex = 332
        '
        'btnPassBack
        '
        Me.btnPassBack.BackColor = System.Drawing.Color.White
        Me.btnPassBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPassBack.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPassBack.ForeColor = System.Drawing.Color.DimGray
        Me.btnPassBack.Location = New System.Drawing.Point(9, 9)
        Me.btnPassBack.Name = "Button2"
        Me.btnPassBack.Size = New System.Drawing.Size(52, 46)
        Me.btnPassBack.TabIndex = 389
        Me.btnPassBack.Text = "REMOVE DETAILS"
        Me.btnPassBack.UseVisualStyleBackColor = False
        '
        'btnProceed
        '
        Me.btnProceed.BackColor = System.Drawing.Color.Honeydew
        Me.btnProceed.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceed.ForeColor = System.Drawing.Color.DimGray
        Me.btnProceed.Location = New System.Drawing.Point(398, 8)
        Me.btnProceed.Name = "btnOK"
        Me.btnProceed.Size = New System.Drawing.Size(67, 46)
        Me.btnProceed.TabIndex = 1
        Me.btnProceed.Text = "OK"
        Me.btnProceed.UseVisualStyleBackColor = False
        '
        'txtPass
        '
        Me.txtPass.ActiveBackColor = System.Drawing.Color.Yellow
        Me.txtPass.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtPass.ActiveForeColor = System.Drawing.Color.Red
        Me.txtPass.AllowHelp = False
        Me.txtPass.AllowsNegative = False
        Me.txtPass.AllowsSpaces = True
        Me.txtPass.AllowType = True
        Me.txtPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.txtPass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPass.CharCase = False
        Me.txtPass.conStr = Nothing
        Me.txtPass.DecimalsPlaces = CType(0, Short)
        Me.txtPass.EnableHelpButton = False
        Me.txtPass.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass.ForeColor = System.Drawing.Color.Black
        Me.txtPass.HasParentCntrl = True
        Me.txtPass.HelpFieldName = ""
        Me.txtPass.HelpImage = Nothing
        Me.txtPass.HelpKeyField = ""
        Me.txtPass.InActiveBackColor = System.Drawing.Color.White
        Me.txtPass.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtPass.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPass.Location = New System.Drawing.Point(138, 31)
        Me.txtPass.MaxLength = 10
        Me.txtPass.MaxValue = 25.0R
        Me.txtPass.MinValue = 0R
        Me.txtPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CanModify
        Me.txtPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtPass.Name = "txtC01"
        Me.txtPass.OpenHelpUp = False
        Me.txtPass.PinCode = False
        Me.txtPass.Size = New System.Drawing.Size(137, 22)
        Me.txtPass.TabIndex = 0
        Me.txtPass.TableName = ""
        Me.txtPass.UseSystemPasswordChar = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(138, 12)
        Me.Label6.Name = "Label33"
        Me.Label6.Size = New System.Drawing.Size(203, 13)
        Me.Label6.TabIndex = 387
        Me.Label6.Text = "CONFIRM PASSWORD TO SAVE DATA"
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlPswd)
        Me.Controls.Add(Me.ContentPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.GetString14656()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.GetString14656()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.pnlPswd.ResumeLayout(False)
        Me.pnlPswd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
