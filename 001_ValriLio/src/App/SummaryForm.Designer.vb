Imports Localization

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SummaryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SummaryForm))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMini = New System.Windows.Forms.Button()
        Me.lblOutHeader = New System.Windows.Forms.Label()
        Me.LblRFD10 = New System.Windows.Forms.Label()
        Me.LblGSTR8 = New System.Windows.Forms.Label()
        Me.LblGSTR7 = New System.Windows.Forms.Label()
        Me.LblGSTR6 = New System.Windows.Forms.Label()
        Me.LblGSTR5A = New System.Windows.Forms.Label()
        Me.LblGSTR5 = New System.Windows.Forms.Label()
        Me.LblRFD10P = New System.Windows.Forms.Label()
        Me.LblGSTR7P = New System.Windows.Forms.Label()
        Me.LblGSTR5AP = New System.Windows.Forms.Label()
        Me.LblGSTR8P = New System.Windows.Forms.Label()
        Me.LblGSTR6P = New System.Windows.Forms.Label()
        Me.LblGSTR5P = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblCmp08 = New System.Windows.Forms.Label()
        Me.LblIFFm = New System.Windows.Forms.Label()
        Me.LblGSTR1q = New System.Windows.Forms.Label()
        Me.LblGSTR1m = New System.Windows.Forms.Label()
        Me.LblGSTR3Bq = New System.Windows.Forms.Label()
        Me.LblGSTR3Bm = New System.Windows.Forms.Label()
        Me.LblCmp08P = New System.Windows.Forms.Label()
        Me.LblGSTR1qP = New System.Windows.Forms.Label()
        Me.LblGSTR3BqP = New System.Windows.Forms.Label()
        Me.LblIFFmP = New System.Windows.Forms.Label()
        Me.LblGSTR1mP = New System.Windows.Forms.Label()
        Me.LblGSTR3BmP = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.BtnGSTR3BmI = New myGTOOL.Tools.MyButton()
        Me.BtnGSTR3BqI = New myGTOOL.Tools.MyButton()
        Me.BtnGSTR1qI = New myGTOOL.Tools.MyButton()
        Me.BtnGSTR1mI = New myGTOOL.Tools.MyButton()
        Me.BtnIFFmI = New myGTOOL.Tools.MyButton()
        Me.btnCollect = New myGTOOL.Tools.MyButton()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font(StringTable.FontName(), 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.ForeColor = System.Drawing.Color.Maroon
        Me.btnClose.Location = New System.Drawing.Point(652, 5)
        Me.btnClose.Name = StringTable.CloseButtonName()
        Me.btnClose.Size = New System.Drawing.Size(25, 24)
        Me.btnClose.TabIndex = 448
        Me.btnClose.TabStop = False
        Me.btnClose.Text = StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        Me.btnClose.Visible = False
        '
        'btnMini
        '
        Me.btnMini.BackColor = System.Drawing.Color.White
        Me.btnMini.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMini.FlatAppearance.BorderSize = 0
        Me.btnMini.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMini.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnMini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMini.Location = New System.Drawing.Point(3, 2)
        Me.btnMini.Name = StringTable.GetString5028()
        Me.btnMini.Size = New System.Drawing.Size(27, 22)
        Me.btnMini.TabIndex = 449
        Me.btnMini.TabStop = False
        Me.btnMini.Text = StringTable.GetString5029()
        Me.btnMini.UseVisualStyleBackColor = False
        Me.btnMini.Visible = False
        '
        'lblOutHeader
        '
        Me.lblOutHeader.BackColor = System.Drawing.Color.White
        Me.lblOutHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOutHeader.Font = New System.Drawing.Font(StringTable.GetCachedString3046(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutHeader.ForeColor = System.Drawing.Color.Black
        Me.lblOutHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblOutHeader.Name = StringTable.HeaderLabelName()
        Me.lblOutHeader.Size = New System.Drawing.Size(733, 36)
        Me.lblOutHeader.TabIndex = 447
        Me.lblOutHeader.Text = StringTable.GetCachedString11377()
        Me.lblOutHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRFD10
        '
        Me.LblRFD10.BackColor = System.Drawing.Color.Ivory
        Me.LblRFD10.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRFD10.ForeColor = System.Drawing.Color.Maroon
        Me.LblRFD10.Location = New System.Drawing.Point(504, 344)
        Me.LblRFD10.Name = StringTable.GetCachedString11378()
        Me.LblRFD10.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.LblRFD10.Size = New System.Drawing.Size(196, 50)
        Me.LblRFD10.TabIndex = 588
        Me.LblRFD10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR8
        '
        Me.LblGSTR8.BackColor = System.Drawing.Color.Ivory
        Me.LblGSTR8.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR8.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR8.Location = New System.Drawing.Point(535, 293)
        Me.LblGSTR8.Name = StringTable.GetCachedString11379()
        Me.LblGSTR8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR8.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR8.TabIndex = 587
        Me.LblGSTR8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR7
        '
        Me.LblGSTR7.BackColor = System.Drawing.Color.Ivory
        Me.LblGSTR7.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR7.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR7.Location = New System.Drawing.Point(535, 243)
        Me.LblGSTR7.Name = StringTable.GetCachedString11380()
        Me.LblGSTR7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR7.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR7.TabIndex = 586
        Me.LblGSTR7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR6
        '
        Me.LblGSTR6.BackColor = System.Drawing.Color.Ivory
        Me.LblGSTR6.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR6.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR6.Location = New System.Drawing.Point(535, 193)
        Me.LblGSTR6.Name = StringTable.GetCachedString11381()
        Me.LblGSTR6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR6.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR6.TabIndex = 585
        Me.LblGSTR6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR5A
        '
        Me.LblGSTR5A.BackColor = System.Drawing.Color.Ivory
        Me.LblGSTR5A.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR5A.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR5A.Location = New System.Drawing.Point(535, 145)
        Me.LblGSTR5A.Name = StringTable.GetCachedString11382()
        Me.LblGSTR5A.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR5A.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR5A.TabIndex = 584
        Me.LblGSTR5A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR5
        '
        Me.LblGSTR5.BackColor = System.Drawing.Color.Ivory
        Me.LblGSTR5.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR5.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR5.Location = New System.Drawing.Point(535, 96)
        Me.LblGSTR5.Name = StringTable.GetCachedString11383()
        Me.LblGSTR5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR5.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR5.TabIndex = 583
        Me.LblGSTR5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRFD10P
        '
        Me.LblRFD10P.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRFD10P.Location = New System.Drawing.Point(383, 344)
        Me.LblRFD10P.Name = StringTable.GetCachedString11384()
        Me.LblRFD10P.Size = New System.Drawing.Size(145, 41)
        Me.LblRFD10P.TabIndex = 582
        Me.LblRFD10P.Text = StringTable.GetCachedString11385()
        Me.LblRFD10P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR7P
        '
        Me.LblGSTR7P.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR7P.Location = New System.Drawing.Point(383, 243)
        Me.LblGSTR7P.Name = StringTable.GetCachedString11386()
        Me.LblGSTR7P.Size = New System.Drawing.Size(145, 41)
        Me.LblGSTR7P.TabIndex = 581
        Me.LblGSTR7P.Text = StringTable.GetCachedString11387()
        Me.LblGSTR7P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR5AP
        '
        Me.LblGSTR5AP.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR5AP.Location = New System.Drawing.Point(383, 145)
        Me.LblGSTR5AP.Name = StringTable.GetCachedString11388()
        Me.LblGSTR5AP.Size = New System.Drawing.Size(145, 41)
        Me.LblGSTR5AP.TabIndex = 580
        Me.LblGSTR5AP.Text = StringTable.GetCachedString11389()
        Me.LblGSTR5AP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR8P
        '
        Me.LblGSTR8P.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR8P.Location = New System.Drawing.Point(383, 293)
        Me.LblGSTR8P.Name = StringTable.GetCachedString11390()
        Me.LblGSTR8P.Size = New System.Drawing.Size(145, 41)
        Me.LblGSTR8P.TabIndex = 579
        Me.LblGSTR8P.Text = StringTable.GetCachedString11391()
        Me.LblGSTR8P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR6P
        '
        Me.LblGSTR6P.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR6P.Location = New System.Drawing.Point(383, 194)
        Me.LblGSTR6P.Name = StringTable.GetCachedString11392()
        Me.LblGSTR6P.Size = New System.Drawing.Size(145, 41)
        Me.LblGSTR6P.TabIndex = 578
        Me.LblGSTR6P.Text = StringTable.GetCachedString11393()
        Me.LblGSTR6P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR5P
        '
        Me.LblGSTR5P.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR5P.Location = New System.Drawing.Point(383, 96)
        Me.LblGSTR5P.Name = StringTable.GetCachedString11394()
        Me.LblGSTR5P.Size = New System.Drawing.Size(145, 41)
        Me.LblGSTR5P.TabIndex = 577
        Me.LblGSTR5P.Text = StringTable.GetCachedString11395()
        Me.LblGSTR5P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(384, 62)
        Me.Label20.Name = StringTable.Label20Name()
        Me.Label20.Size = New System.Drawing.Size(317, 24)
        Me.Label20.TabIndex = 576
        Me.Label20.Text = StringTable.GetCachedString11396()
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCmp08
        '
        Me.LblCmp08.BackColor = System.Drawing.Color.Azure
        Me.LblCmp08.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCmp08.ForeColor = System.Drawing.Color.Maroon
        Me.LblCmp08.Location = New System.Drawing.Point(200, 344)
        Me.LblCmp08.Name = StringTable.GetCachedString11397()
        Me.LblCmp08.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblCmp08.Size = New System.Drawing.Size(165, 41)
        Me.LblCmp08.TabIndex = 575
        Me.LblCmp08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblIFFm
        '
        Me.LblIFFm.BackColor = System.Drawing.Color.Honeydew
        Me.LblIFFm.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIFFm.ForeColor = System.Drawing.Color.Maroon
        Me.LblIFFm.Location = New System.Drawing.Point(200, 193)
        Me.LblIFFm.Name = StringTable.GetCachedString11398()
        Me.LblIFFm.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIFFm.Size = New System.Drawing.Size(165, 41)
        Me.LblIFFm.TabIndex = 574
        Me.LblIFFm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR1q
        '
        Me.LblGSTR1q.BackColor = System.Drawing.Color.Azure
        Me.LblGSTR1q.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR1q.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR1q.Location = New System.Drawing.Point(200, 243)
        Me.LblGSTR1q.Name = StringTable.GetCachedString11399()
        Me.LblGSTR1q.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR1q.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR1q.TabIndex = 573
        Me.LblGSTR1q.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR1m
        '
        Me.LblGSTR1m.BackColor = System.Drawing.Color.Honeydew
        Me.LblGSTR1m.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR1m.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR1m.Location = New System.Drawing.Point(200, 145)
        Me.LblGSTR1m.Name = StringTable.GetCachedString11400()
        Me.LblGSTR1m.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR1m.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR1m.TabIndex = 572
        Me.LblGSTR1m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR3Bq
        '
        Me.LblGSTR3Bq.BackColor = System.Drawing.Color.Azure
        Me.LblGSTR3Bq.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR3Bq.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR3Bq.Location = New System.Drawing.Point(200, 293)
        Me.LblGSTR3Bq.Name = StringTable.GetCachedString11401()
        Me.LblGSTR3Bq.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR3Bq.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR3Bq.TabIndex = 571
        Me.LblGSTR3Bq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGSTR3Bm
        '
        Me.LblGSTR3Bm.BackColor = System.Drawing.Color.Honeydew
        Me.LblGSTR3Bm.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR3Bm.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTR3Bm.Location = New System.Drawing.Point(200, 96)
        Me.LblGSTR3Bm.Name = StringTable.GetCachedString11402()
        Me.LblGSTR3Bm.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblGSTR3Bm.Size = New System.Drawing.Size(165, 41)
        Me.LblGSTR3Bm.TabIndex = 570
        Me.LblGSTR3Bm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCmp08P
        '
        Me.LblCmp08P.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCmp08P.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LblCmp08P.Location = New System.Drawing.Point(32, 344)
        Me.LblCmp08P.Name = StringTable.GetCachedString11403()
        Me.LblCmp08P.Size = New System.Drawing.Size(153, 41)
        Me.LblCmp08P.TabIndex = 569
        Me.LblCmp08P.Text = StringTable.GetCachedString11404()
        Me.LblCmp08P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR1qP
        '
        Me.LblGSTR1qP.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR1qP.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LblGSTR1qP.Location = New System.Drawing.Point(32, 243)
        Me.LblGSTR1qP.Name = StringTable.GetCachedString11405()
        Me.LblGSTR1qP.Size = New System.Drawing.Size(153, 41)
        Me.LblGSTR1qP.TabIndex = 568
        Me.LblGSTR1qP.Text = StringTable.GetCachedString11406()
        Me.LblGSTR1qP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR3BqP
        '
        Me.LblGSTR3BqP.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR3BqP.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LblGSTR3BqP.Location = New System.Drawing.Point(32, 293)
        Me.LblGSTR3BqP.Name = StringTable.GetCachedString11407()
        Me.LblGSTR3BqP.Size = New System.Drawing.Size(153, 41)
        Me.LblGSTR3BqP.TabIndex = 567
        Me.LblGSTR3BqP.Text = StringTable.GetCachedString11408()
        Me.LblGSTR3BqP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIFFmP
        '
        Me.LblIFFmP.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIFFmP.Location = New System.Drawing.Point(32, 193)
        Me.LblIFFmP.Name = StringTable.GetCachedString11409()
        Me.LblIFFmP.Size = New System.Drawing.Size(153, 41)
        Me.LblIFFmP.TabIndex = 566
        Me.LblIFFmP.Text = StringTable.GetCachedString11410()
        Me.LblIFFmP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR1mP
        '
        Me.LblGSTR1mP.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR1mP.Location = New System.Drawing.Point(32, 145)
        Me.LblGSTR1mP.Name = StringTable.GetCachedString11411()
        Me.LblGSTR1mP.Size = New System.Drawing.Size(153, 41)
        Me.LblGSTR1mP.TabIndex = 565
        Me.LblGSTR1mP.Text = StringTable.GetCachedString11412()
        Me.LblGSTR1mP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGSTR3BmP
        '
        Me.LblGSTR3BmP.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTR3BmP.Location = New System.Drawing.Point(32, 96)
        Me.LblGSTR3BmP.Name = StringTable.GetCachedString11413()
        Me.LblGSTR3BmP.Size = New System.Drawing.Size(153, 41)
        Me.LblGSTR3BmP.TabIndex = 564
        Me.LblGSTR3BmP.Text = StringTable.GetCachedString11414()
        Me.LblGSTR3BmP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.White
        Me.Label73.Font = New System.Drawing.Font(StringTable.FontName(), 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(32, 62)
        Me.Label73.Name = StringTable.GetString909()
        Me.Label73.Size = New System.Drawing.Size(331, 24)
        Me.Label73.TabIndex = 563
        Me.Label73.Text = StringTable.GetCachedString11415()
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnGSTR3BmI
        '
        Me.BtnGSTR3BmI.BackColor = System.Drawing.Color.White
        Me.BtnGSTR3BmI.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSTR3BmI.Location = New System.Drawing.Point(179, 106)
        Me.BtnGSTR3BmI.Name = StringTable.GetCachedString11416()
        Me.BtnGSTR3BmI.Size = New System.Drawing.Size(17, 21)
        Me.BtnGSTR3BmI.Style = myGTOOL.Tools.MyButton.myStyle.Circle2
        Me.BtnGSTR3BmI.TabIndex = 589
        Me.BtnGSTR3BmI.TabStop = False
        Me.BtnGSTR3BmI.Text = StringTable.GetCachedString11417()
        Me.BtnGSTR3BmI.UseVisualStyleBackColor = False
        '
        'BtnGSTR3BqI
        '
        Me.BtnGSTR3BqI.BackColor = System.Drawing.Color.White
        Me.BtnGSTR3BqI.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSTR3BqI.Location = New System.Drawing.Point(179, 303)
        Me.BtnGSTR3BqI.Name = StringTable.GetCachedString11418()
        Me.BtnGSTR3BqI.Size = New System.Drawing.Size(17, 21)
        Me.BtnGSTR3BqI.Style = myGTOOL.Tools.MyButton.myStyle.Circle2
        Me.BtnGSTR3BqI.TabIndex = 590
        Me.BtnGSTR3BqI.TabStop = False
        Me.BtnGSTR3BqI.Text = StringTable.GetCachedString11417()
        Me.BtnGSTR3BqI.UseVisualStyleBackColor = False
        '
        'BtnGSTR1qI
        '
        Me.BtnGSTR1qI.BackColor = System.Drawing.Color.White
        Me.BtnGSTR1qI.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSTR1qI.Location = New System.Drawing.Point(179, 253)
        Me.BtnGSTR1qI.Name = StringTable.GetCachedString11419()
        Me.BtnGSTR1qI.Size = New System.Drawing.Size(17, 21)
        Me.BtnGSTR1qI.Style = myGTOOL.Tools.MyButton.myStyle.Circle2
        Me.BtnGSTR1qI.TabIndex = 592
        Me.BtnGSTR1qI.TabStop = False
        Me.BtnGSTR1qI.Text = StringTable.GetCachedString11417()
        Me.BtnGSTR1qI.UseVisualStyleBackColor = False
        '
        'BtnGSTR1mI
        '
        Me.BtnGSTR1mI.BackColor = System.Drawing.Color.White
        Me.BtnGSTR1mI.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSTR1mI.Location = New System.Drawing.Point(179, 155)
        Me.BtnGSTR1mI.Name = StringTable.GetCachedString11420()
        Me.BtnGSTR1mI.Size = New System.Drawing.Size(17, 21)
        Me.BtnGSTR1mI.Style = myGTOOL.Tools.MyButton.myStyle.Circle2
        Me.BtnGSTR1mI.TabIndex = 591
        Me.BtnGSTR1mI.TabStop = False
        Me.BtnGSTR1mI.Text = StringTable.GetCachedString11417()
        Me.BtnGSTR1mI.UseVisualStyleBackColor = False
        '
        'BtnIFFmI
        '
        Me.BtnIFFmI.BackColor = System.Drawing.Color.White
        Me.BtnIFFmI.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIFFmI.Location = New System.Drawing.Point(179, 203)
        Me.BtnIFFmI.Name = StringTable.GetCachedString11421()
        Me.BtnIFFmI.Size = New System.Drawing.Size(17, 21)
        Me.BtnIFFmI.Style = myGTOOL.Tools.MyButton.myStyle.Circle2
        Me.BtnIFFmI.TabIndex = 593
        Me.BtnIFFmI.TabStop = False
        Me.BtnIFFmI.Text = StringTable.GetCachedString11417()
        Me.BtnIFFmI.UseVisualStyleBackColor = False
        '
        'btnCollect
        '
        Me.btnCollect.BackColor = System.Drawing.Color.White
        Me.btnCollect.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCollect.Location = New System.Drawing.Point(652, 7)
        Me.btnCollect.Name = StringTable.GetCachedString11422()
        Me.btnCollect.Size = New System.Drawing.Size(65, 23)
        Me.btnCollect.Style = myGTOOL.Tools.MyButton.myStyle.Circle2
        Me.btnCollect.TabIndex = 1215
        Me.btnCollect.Text = StringTable.GetCachedString11423()
        Me.btnCollect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCollect.UseVisualStyleBackColor = False
        '
        'SummaryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(733, 432)
        Me.Controls.Add(Me.btnCollect)
        Me.Controls.Add(Me.LblRFD10)
        Me.Controls.Add(Me.BtnGSTR1qI)
        Me.Controls.Add(Me.BtnGSTR1mI)
        Me.Controls.Add(Me.BtnGSTR3BmI)
        Me.Controls.Add(Me.LblGSTR8)
        Me.Controls.Add(Me.LblGSTR7)
        Me.Controls.Add(Me.LblGSTR6)
        Me.Controls.Add(Me.LblGSTR5A)
        Me.Controls.Add(Me.LblGSTR5)
        Me.Controls.Add(Me.LblRFD10P)
        Me.Controls.Add(Me.LblGSTR7P)
        Me.Controls.Add(Me.LblGSTR5AP)
        Me.Controls.Add(Me.LblGSTR8P)
        Me.Controls.Add(Me.LblGSTR6P)
        Me.Controls.Add(Me.LblGSTR5P)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LblCmp08)
        Me.Controls.Add(Me.LblGSTR1q)
        Me.Controls.Add(Me.LblGSTR1m)
        Me.Controls.Add(Me.LblGSTR3Bm)
        Me.Controls.Add(Me.LblCmp08P)
        Me.Controls.Add(Me.LblGSTR1qP)
        Me.Controls.Add(Me.LblGSTR1mP)
        Me.Controls.Add(Me.LblGSTR3BmP)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnMini)
        Me.Controls.Add(Me.lblOutHeader)
        Me.Controls.Add(Me.BtnGSTR3BqI)
        Me.Controls.Add(Me.LblGSTR3Bq)
        Me.Controls.Add(Me.LblGSTR3BqP)
        Me.Controls.Add(Me.BtnIFFmI)
        Me.Controls.Add(Me.LblIFFm)
        Me.Controls.Add(Me.LblIFFmP)
        Me.Icon = CType(resources.GetObject(StringTable.GetCachedString11291()), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = StringTable.GetCachedString11424()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetCachedString11415()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As Windows.Forms.Button
    Friend WithEvents btnMini As Windows.Forms.Button
    Friend WithEvents lblOutHeader As Windows.Forms.Label
    Friend WithEvents LblRFD10 As Windows.Forms.Label
    Friend WithEvents LblGSTR8 As Windows.Forms.Label
    Friend WithEvents LblGSTR7 As Windows.Forms.Label
    Friend WithEvents LblGSTR6 As Windows.Forms.Label
    Friend WithEvents LblGSTR5A As Windows.Forms.Label
    Friend WithEvents LblGSTR5 As Windows.Forms.Label
    Friend WithEvents LblRFD10P As Windows.Forms.Label
    Friend WithEvents LblGSTR7P As Windows.Forms.Label
    Friend WithEvents LblGSTR5AP As Windows.Forms.Label
    Friend WithEvents LblGSTR8P As Windows.Forms.Label
    Friend WithEvents LblGSTR6P As Windows.Forms.Label
    Friend WithEvents LblGSTR5P As Windows.Forms.Label
    Friend WithEvents Label20 As Windows.Forms.Label
    Friend WithEvents LblCmp08 As Windows.Forms.Label
    Friend WithEvents LblIFFm As Windows.Forms.Label
    Friend WithEvents LblGSTR1q As Windows.Forms.Label
    Friend WithEvents LblGSTR1m As Windows.Forms.Label
    Friend WithEvents LblGSTR3Bq As Windows.Forms.Label
    Friend WithEvents LblGSTR3Bm As Windows.Forms.Label
    Friend WithEvents LblCmp08P As Windows.Forms.Label
    Friend WithEvents LblGSTR1qP As Windows.Forms.Label
    Friend WithEvents LblGSTR3BqP As Windows.Forms.Label
    Friend WithEvents LblIFFmP As Windows.Forms.Label
    Friend WithEvents LblGSTR1mP As Windows.Forms.Label
    Friend WithEvents LblGSTR3BmP As Windows.Forms.Label
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents BtnGSTR3BmI As myGTOOL.Tools.MyButton
    Friend WithEvents BtnGSTR3BqI As myGTOOL.Tools.MyButton
    Friend WithEvents BtnGSTR1qI As myGTOOL.Tools.MyButton
    Friend WithEvents BtnGSTR1mI As myGTOOL.Tools.MyButton
    Friend WithEvents BtnIFFmI As myGTOOL.Tools.MyButton
    Friend WithEvents btnCollect As myGTOOL.Tools.MyButton
End Class
End Namespace
