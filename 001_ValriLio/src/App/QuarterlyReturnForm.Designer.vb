Imports Localization

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuarterlyReturnForm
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblRetType = New System.Windows.Forms.Label()
        Me.LblRetTypeQ3 = New System.Windows.Forms.Label()
        Me.PnlRetTypeQ3 = New System.Windows.Forms.Panel()
        Me.rdQuarterlyQ3 = New System.Windows.Forms.RadioButton()
        Me.rdMonthlyQ3 = New System.Windows.Forms.RadioButton()
        Me.LblRetTypeQ2 = New System.Windows.Forms.Label()
        Me.PnlRetTypeQ2 = New System.Windows.Forms.Panel()
        Me.rdQuarterlyQ2 = New System.Windows.Forms.RadioButton()
        Me.rdMonthlyQ2 = New System.Windows.Forms.RadioButton()
        Me.LblRetTypeQ1 = New System.Windows.Forms.Label()
        Me.PnlRetTypeQ1 = New System.Windows.Forms.Panel()
        Me.rdQuarterlyQ1 = New System.Windows.Forms.RadioButton()
        Me.rdMonthlyQ1 = New System.Windows.Forms.RadioButton()
        Me.LblRetTypeQ4 = New System.Windows.Forms.Label()
        Me.PnlRetTypeQ4 = New System.Windows.Forms.Panel()
        Me.rdQuarterlyQ4 = New System.Windows.Forms.RadioButton()
        Me.rdMonthlyQ4 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSAVE = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblActionQ4 = New System.Windows.Forms.Label()
        Me.LblActionQ3 = New System.Windows.Forms.Label()
        Me.LblActionQ2 = New System.Windows.Forms.Label()
        Me.LblActionQ1 = New System.Windows.Forms.Label()
        Me.LblSelectionFrom1 = New System.Windows.Forms.Label()
        Me.LblSelectionFrom2 = New System.Windows.Forms.Label()
        Me.LblSelectionFrom3 = New System.Windows.Forms.Label()
        Me.LblSelectionFrom4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblQ4r3bm1 = New System.Windows.Forms.Label()
        Me.LblQ3r3bm1 = New System.Windows.Forms.Label()
        Me.LblQ2r3bm1 = New System.Windows.Forms.Label()
        Me.LblQ1r3bm1 = New System.Windows.Forms.Label()
        Me.LblQ4r1m1 = New System.Windows.Forms.Label()
        Me.LblQ3r1m1 = New System.Windows.Forms.Label()
        Me.LblQ2r1m1 = New System.Windows.Forms.Label()
        Me.LblQ1r1m1 = New System.Windows.Forms.Label()
        Me.LblQ4r3bm2 = New System.Windows.Forms.Label()
        Me.LblQ3r3bm2 = New System.Windows.Forms.Label()
        Me.LblQ2r3bm2 = New System.Windows.Forms.Label()
        Me.LblQ1r3bm2 = New System.Windows.Forms.Label()
        Me.LblQ4r1m2 = New System.Windows.Forms.Label()
        Me.LblQ3r1m2 = New System.Windows.Forms.Label()
        Me.LblQ2r1m2 = New System.Windows.Forms.Label()
        Me.LblQ1r1m2 = New System.Windows.Forms.Label()
        Me.LblQ4r3bm3 = New System.Windows.Forms.Label()
        Me.LblQ3r3bm3 = New System.Windows.Forms.Label()
        Me.LblQ2r3bm3 = New System.Windows.Forms.Label()
        Me.LblQ1r3bm3 = New System.Windows.Forms.Label()
        Me.LblQ4r1m3 = New System.Windows.Forms.Label()
        Me.LblQ3r1m3 = New System.Windows.Forms.Label()
        Me.LblQ2r1m3 = New System.Windows.Forms.Label()
        Me.LblQ1r1m3 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ4 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ3 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ2 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ1 = New System.Windows.Forms.Label()
        Me.btnCollectWebData = New System.Windows.Forms.Button()
        Me.btnLoginQRMP = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.chkEditPeriod = New System.Windows.Forms.CheckBox()
        Me.PnlRetTypeQ3.SuspendLayout()
        Me.PnlRetTypeQ2.SuspendLayout()
        Me.PnlRetTypeQ1.SuspendLayout()
        Me.PnlRetTypeQ4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 27)
        Me.Label2.Name = StringTable.Label2Name()
        Me.Label2.Size = New System.Drawing.Size(72, 15)
        Me.Label2.TabIndex = 596
        Me.Label2.Text = StringTable.GetCachedString9422()
        '
        'LblRetType
        '
        Me.LblRetType.BackColor = System.Drawing.Color.LightCyan
        Me.LblRetType.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRetType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LblRetType.Location = New System.Drawing.Point(93, 17)
        Me.LblRetType.Name = StringTable.GetCachedString9423()
        Me.LblRetType.Size = New System.Drawing.Size(185, 35)
        Me.LblRetType.TabIndex = 595
        Me.LblRetType.Text = StringTable.GetString9198()
        Me.LblRetType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRetTypeQ3
        '
        Me.LblRetTypeQ3.AutoSize = True
        Me.LblRetTypeQ3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRetTypeQ3.Location = New System.Drawing.Point(15, 283)
        Me.LblRetTypeQ3.Name = StringTable.GetCachedString9424()
        Me.LblRetTypeQ3.Size = New System.Drawing.Size(59, 30)
        Me.LblRetTypeQ3.TabIndex = 594
        Me.LblRetTypeQ3.Text = StringTable.GetCachedString9425()
        '
        'PnlRetTypeQ3
        '
        Me.PnlRetTypeQ3.BackColor = System.Drawing.Color.Ivory
        Me.PnlRetTypeQ3.Controls.Add(Me.rdQuarterlyQ3)
        Me.PnlRetTypeQ3.Controls.Add(Me.rdMonthlyQ3)
        Me.PnlRetTypeQ3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlRetTypeQ3.Location = New System.Drawing.Point(80, 283)
        Me.PnlRetTypeQ3.Name = StringTable.GetCachedString9426()
        Me.PnlRetTypeQ3.Size = New System.Drawing.Size(100, 69)
        Me.PnlRetTypeQ3.TabIndex = 593
        '
        'rdQuarterlyQ3
        '
        Me.rdQuarterlyQ3.AutoSize = True
        Me.rdQuarterlyQ3.Location = New System.Drawing.Point(13, 31)
        Me.rdQuarterlyQ3.Name = StringTable.GetCachedString9427()
        Me.rdQuarterlyQ3.Size = New System.Drawing.Size(74, 19)
        Me.rdQuarterlyQ3.TabIndex = 1
        Me.rdQuarterlyQ3.TabStop = True
        Me.rdQuarterlyQ3.Text = StringTable.GetString9200()
        Me.rdQuarterlyQ3.UseVisualStyleBackColor = True
        '
        'rdMonthlyQ3
        '
        Me.rdMonthlyQ3.AutoSize = True
        Me.rdMonthlyQ3.Checked = True
        Me.rdMonthlyQ3.Location = New System.Drawing.Point(13, 6)
        Me.rdMonthlyQ3.Name = StringTable.GetCachedString9428()
        Me.rdMonthlyQ3.Size = New System.Drawing.Size(66, 19)
        Me.rdMonthlyQ3.TabIndex = 0
        Me.rdMonthlyQ3.TabStop = True
        Me.rdMonthlyQ3.Text = StringTable.GetString9198()
        Me.rdMonthlyQ3.UseVisualStyleBackColor = True
        '
        'LblRetTypeQ2
        '
        Me.LblRetTypeQ2.AutoSize = True
        Me.LblRetTypeQ2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRetTypeQ2.Location = New System.Drawing.Point(15, 200)
        Me.LblRetTypeQ2.Name = StringTable.GetCachedString9429()
        Me.LblRetTypeQ2.Size = New System.Drawing.Size(57, 30)
        Me.LblRetTypeQ2.TabIndex = 592
        Me.LblRetTypeQ2.Text = StringTable.GetCachedString9430()
        '
        'PnlRetTypeQ2
        '
        Me.PnlRetTypeQ2.BackColor = System.Drawing.Color.Ivory
        Me.PnlRetTypeQ2.Controls.Add(Me.rdQuarterlyQ2)
        Me.PnlRetTypeQ2.Controls.Add(Me.rdMonthlyQ2)
        Me.PnlRetTypeQ2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlRetTypeQ2.Location = New System.Drawing.Point(80, 200)
        Me.PnlRetTypeQ2.Name = StringTable.GetCachedString9431()
        Me.PnlRetTypeQ2.Size = New System.Drawing.Size(100, 69)
        Me.PnlRetTypeQ2.TabIndex = 591
        '
        'rdQuarterlyQ2
        '
        Me.rdQuarterlyQ2.AutoSize = True
        Me.rdQuarterlyQ2.Location = New System.Drawing.Point(13, 31)
        Me.rdQuarterlyQ2.Name = StringTable.GetCachedString9432()
        Me.rdQuarterlyQ2.Size = New System.Drawing.Size(74, 19)
        Me.rdQuarterlyQ2.TabIndex = 1
        Me.rdQuarterlyQ2.TabStop = True
        Me.rdQuarterlyQ2.Text = StringTable.GetString9200()
        Me.rdQuarterlyQ2.UseVisualStyleBackColor = True
        '
        'rdMonthlyQ2
        '
        Me.rdMonthlyQ2.AutoSize = True
        Me.rdMonthlyQ2.Checked = True
        Me.rdMonthlyQ2.Location = New System.Drawing.Point(13, 7)
        Me.rdMonthlyQ2.Name = StringTable.GetCachedString9433()
        Me.rdMonthlyQ2.Size = New System.Drawing.Size(66, 19)
        Me.rdMonthlyQ2.TabIndex = 0
        Me.rdMonthlyQ2.TabStop = True
        Me.rdMonthlyQ2.Text = StringTable.GetString9198()
        Me.rdMonthlyQ2.UseVisualStyleBackColor = True
        '
        'LblRetTypeQ1
        '
        Me.LblRetTypeQ1.AutoSize = True
        Me.LblRetTypeQ1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRetTypeQ1.Location = New System.Drawing.Point(15, 122)
        Me.LblRetTypeQ1.Name = StringTable.GetCachedString9434()
        Me.LblRetTypeQ1.Size = New System.Drawing.Size(57, 30)
        Me.LblRetTypeQ1.TabIndex = 590
        Me.LblRetTypeQ1.Text = StringTable.GetCachedString9435()
        '
        'PnlRetTypeQ1
        '
        Me.PnlRetTypeQ1.BackColor = System.Drawing.Color.Ivory
        Me.PnlRetTypeQ1.Controls.Add(Me.rdQuarterlyQ1)
        Me.PnlRetTypeQ1.Controls.Add(Me.rdMonthlyQ1)
        Me.PnlRetTypeQ1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlRetTypeQ1.Location = New System.Drawing.Point(80, 118)
        Me.PnlRetTypeQ1.Name = StringTable.GetCachedString9436()
        Me.PnlRetTypeQ1.Size = New System.Drawing.Size(100, 56)
        Me.PnlRetTypeQ1.TabIndex = 589
        '
        'rdQuarterlyQ1
        '
        Me.rdQuarterlyQ1.AutoSize = True
        Me.rdQuarterlyQ1.Location = New System.Drawing.Point(13, 31)
        Me.rdQuarterlyQ1.Name = StringTable.GetCachedString9437()
        Me.rdQuarterlyQ1.Size = New System.Drawing.Size(74, 19)
        Me.rdQuarterlyQ1.TabIndex = 1
        Me.rdQuarterlyQ1.TabStop = True
        Me.rdQuarterlyQ1.Text = StringTable.GetString9200()
        Me.rdQuarterlyQ1.UseVisualStyleBackColor = True
        '
        'rdMonthlyQ1
        '
        Me.rdMonthlyQ1.AutoSize = True
        Me.rdMonthlyQ1.Checked = True
        Me.rdMonthlyQ1.Location = New System.Drawing.Point(13, 6)
        Me.rdMonthlyQ1.Name = StringTable.GetCachedString9438()
        Me.rdMonthlyQ1.Size = New System.Drawing.Size(66, 19)
        Me.rdMonthlyQ1.TabIndex = 0
        Me.rdMonthlyQ1.TabStop = True
        Me.rdMonthlyQ1.Text = StringTable.GetString9198()
        Me.rdMonthlyQ1.UseVisualStyleBackColor = True
        '
        'LblRetTypeQ4
        '
        Me.LblRetTypeQ4.AutoSize = True
        Me.LblRetTypeQ4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRetTypeQ4.Location = New System.Drawing.Point(15, 366)
        Me.LblRetTypeQ4.Name = StringTable.GetCachedString9439()
        Me.LblRetTypeQ4.Size = New System.Drawing.Size(59, 30)
        Me.LblRetTypeQ4.TabIndex = 588
        Me.LblRetTypeQ4.Text = StringTable.GetCachedString9440()
        '
        'PnlRetTypeQ4
        '
        Me.PnlRetTypeQ4.BackColor = System.Drawing.Color.Ivory
        Me.PnlRetTypeQ4.Controls.Add(Me.rdQuarterlyQ4)
        Me.PnlRetTypeQ4.Controls.Add(Me.rdMonthlyQ4)
        Me.PnlRetTypeQ4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlRetTypeQ4.Location = New System.Drawing.Point(80, 366)
        Me.PnlRetTypeQ4.Name = StringTable.GetCachedString9441()
        Me.PnlRetTypeQ4.Size = New System.Drawing.Size(100, 69)
        Me.PnlRetTypeQ4.TabIndex = 587
        '
        'rdQuarterlyQ4
        '
        Me.rdQuarterlyQ4.AutoSize = True
        Me.rdQuarterlyQ4.Location = New System.Drawing.Point(13, 31)
        Me.rdQuarterlyQ4.Name = StringTable.GetCachedString9442()
        Me.rdQuarterlyQ4.Size = New System.Drawing.Size(74, 19)
        Me.rdQuarterlyQ4.TabIndex = 1
        Me.rdQuarterlyQ4.TabStop = True
        Me.rdQuarterlyQ4.Text = StringTable.GetString9200()
        Me.rdQuarterlyQ4.UseVisualStyleBackColor = True
        '
        'rdMonthlyQ4
        '
        Me.rdMonthlyQ4.AutoSize = True
        Me.rdMonthlyQ4.Checked = True
        Me.rdMonthlyQ4.Location = New System.Drawing.Point(13, 7)
        Me.rdMonthlyQ4.Name = StringTable.GetCachedString9443()
        Me.rdMonthlyQ4.Size = New System.Drawing.Size(66, 19)
        Me.rdMonthlyQ4.TabIndex = 0
        Me.rdMonthlyQ4.TabStop = True
        Me.rdMonthlyQ4.Text = StringTable.GetString9198()
        Me.rdMonthlyQ4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Lavender
        Me.Label1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 68)
        Me.Label1.Name = StringTable.GetString831()
        Me.Label1.Size = New System.Drawing.Size(64, 30)
        Me.Label1.TabIndex = 586
        Me.Label1.Text = StringTable.GetCachedString9444()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Lavender
        Me.Label3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 68)
        Me.Label3.Name = StringTable.CachedString606()
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 597
        Me.Label3.Text = StringTable.GetText3659()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Lavender
        Me.Label4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(0, 63)
        Me.Label4.Name = StringTable.Label4Name()
        Me.Label4.Size = New System.Drawing.Size(453, 46)
        Me.Label4.TabIndex = 598
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSAVE
        '
        Me.btnSAVE.BackColor = System.Drawing.Color.Honeydew
        Me.btnSAVE.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSAVE.Location = New System.Drawing.Point(688, 448)
        Me.btnSAVE.Name = StringTable.GetCachedString9445()
        Me.btnSAVE.Size = New System.Drawing.Size(78, 35)
        Me.btnSAVE.TabIndex = 599
        Me.btnSAVE.Text = StringTable.SaveCaption()
        Me.btnSAVE.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Lavender
        Me.Label5.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(238, 68)
        Me.Label5.Name = StringTable.Label5Name()
        Me.Label5.Size = New System.Drawing.Size(46, 30)
        Me.Label5.TabIndex = 600
        Me.Label5.Text = StringTable.GetCachedString9446()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Lavender
        Me.Label6.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(296, 68)
        Me.Label6.Name = StringTable.Label6Name()
        Me.Label6.Size = New System.Drawing.Size(138, 15)
        Me.Label6.TabIndex = 601
        Me.Label6.Text = StringTable.GetCachedString9447()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Linen
        Me.Label7.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(464, 63)
        Me.Label7.Name = StringTable.Label7Name()
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(315, 46)
        Me.Label7.TabIndex = 602
        Me.Label7.Text = StringTable.GetCachedString9448()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Linen
        Me.Label8.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(464, 90)
        Me.Label8.Name = StringTable.CachedString411()
        Me.Label8.Size = New System.Drawing.Size(64, 15)
        Me.Label8.TabIndex = 603
        Me.Label8.Text = StringTable.GetCachedString9449()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Linen
        Me.Label9.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(541, 90)
        Me.Label9.Name = StringTable.CachedString523()
        Me.Label9.Size = New System.Drawing.Size(51, 15)
        Me.Label9.TabIndex = 604
        Me.Label9.Text = StringTable.GetCachedString9450()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Linen
        Me.Label10.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(618, 90)
        Me.Label10.Name = StringTable.Label10Name()
        Me.Label10.Size = New System.Drawing.Size(51, 15)
        Me.Label10.TabIndex = 605
        Me.Label10.Text = StringTable.GetCachedString9451()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Linen
        Me.Label11.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(695, 90)
        Me.Label11.Name = StringTable.CachedString401()
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 606
        Me.Label11.Text = StringTable.GetCachedString9452()
        '
        'LblActionQ4
        '
        Me.LblActionQ4.BackColor = System.Drawing.Color.Lavender
        Me.LblActionQ4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActionQ4.Location = New System.Drawing.Point(244, 386)
        Me.LblActionQ4.Name = StringTable.GetCachedString9453()
        Me.LblActionQ4.Size = New System.Drawing.Size(31, 29)
        Me.LblActionQ4.TabIndex = 615
        Me.LblActionQ4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblActionQ3
        '
        Me.LblActionQ3.BackColor = System.Drawing.Color.Lavender
        Me.LblActionQ3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActionQ3.Location = New System.Drawing.Point(244, 305)
        Me.LblActionQ3.Name = StringTable.GetCachedString9454()
        Me.LblActionQ3.Size = New System.Drawing.Size(31, 29)
        Me.LblActionQ3.TabIndex = 614
        Me.LblActionQ3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblActionQ2
        '
        Me.LblActionQ2.BackColor = System.Drawing.Color.Lavender
        Me.LblActionQ2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActionQ2.Location = New System.Drawing.Point(244, 223)
        Me.LblActionQ2.Name = StringTable.GetCachedString9455()
        Me.LblActionQ2.Size = New System.Drawing.Size(31, 29)
        Me.LblActionQ2.TabIndex = 613
        Me.LblActionQ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblActionQ1
        '
        Me.LblActionQ1.BackColor = System.Drawing.Color.Lavender
        Me.LblActionQ1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActionQ1.Location = New System.Drawing.Point(244, 129)
        Me.LblActionQ1.Name = StringTable.GetCachedString9456()
        Me.LblActionQ1.Size = New System.Drawing.Size(31, 29)
        Me.LblActionQ1.TabIndex = 612
        Me.LblActionQ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSelectionFrom1
        '
        Me.LblSelectionFrom1.BackColor = System.Drawing.Color.Lavender
        Me.LblSelectionFrom1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelectionFrom1.Location = New System.Drawing.Point(296, 118)
        Me.LblSelectionFrom1.Name = StringTable.GetCachedString9457()
        Me.LblSelectionFrom1.Size = New System.Drawing.Size(157, 56)
        Me.LblSelectionFrom1.TabIndex = 616
        Me.LblSelectionFrom1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSelectionFrom2
        '
        Me.LblSelectionFrom2.BackColor = System.Drawing.Color.Lavender
        Me.LblSelectionFrom2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelectionFrom2.Location = New System.Drawing.Point(296, 200)
        Me.LblSelectionFrom2.Name = StringTable.GetCachedString9458()
        Me.LblSelectionFrom2.Size = New System.Drawing.Size(157, 69)
        Me.LblSelectionFrom2.TabIndex = 617
        Me.LblSelectionFrom2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSelectionFrom3
        '
        Me.LblSelectionFrom3.BackColor = System.Drawing.Color.Lavender
        Me.LblSelectionFrom3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelectionFrom3.Location = New System.Drawing.Point(296, 283)
        Me.LblSelectionFrom3.Name = StringTable.GetCachedString9459()
        Me.LblSelectionFrom3.Size = New System.Drawing.Size(157, 69)
        Me.LblSelectionFrom3.TabIndex = 618
        Me.LblSelectionFrom3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSelectionFrom4
        '
        Me.LblSelectionFrom4.BackColor = System.Drawing.Color.Lavender
        Me.LblSelectionFrom4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelectionFrom4.Location = New System.Drawing.Point(296, 366)
        Me.LblSelectionFrom4.Name = StringTable.GetCachedString9460()
        Me.LblSelectionFrom4.Size = New System.Drawing.Size(157, 69)
        Me.LblSelectionFrom4.TabIndex = 619
        Me.LblSelectionFrom4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightCyan
        Me.Label12.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(464, 366)
        Me.Label12.Name = StringTable.CachedString400()
        Me.Label12.Size = New System.Drawing.Size(71, 37)
        Me.Label12.TabIndex = 623
        Me.Label12.Text = StringTable.GetString5007()
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightCyan
        Me.Label13.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(464, 283)
        Me.Label13.Name = StringTable.CachedString399()
        Me.Label13.Size = New System.Drawing.Size(71, 37)
        Me.Label13.TabIndex = 622
        Me.Label13.Text = StringTable.GetString5007()
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightCyan
        Me.Label14.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(464, 200)
        Me.Label14.Name = StringTable.CachedString507()
        Me.Label14.Size = New System.Drawing.Size(71, 37)
        Me.Label14.TabIndex = 621
        Me.Label14.Text = StringTable.GetString5007()
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightCyan
        Me.Label15.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(464, 118)
        Me.Label15.Name = StringTable.Label15Name()
        Me.Label15.Size = New System.Drawing.Size(71, 37)
        Me.Label15.TabIndex = 620
        Me.Label15.Text = StringTable.GetString5007()
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightCyan
        Me.Label16.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(464, 408)
        Me.Label16.Name = StringTable.CachedString500()
        Me.Label16.Size = New System.Drawing.Size(71, 27)
        Me.Label16.TabIndex = 627
        Me.Label16.Text = StringTable.GetCachedString9461()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightCyan
        Me.Label17.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(464, 325)
        Me.Label17.Name = StringTable.CachedString497()
        Me.Label17.Size = New System.Drawing.Size(71, 27)
        Me.Label17.TabIndex = 626
        Me.Label17.Text = StringTable.GetCachedString9461()
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightCyan
        Me.Label18.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(464, 242)
        Me.Label18.Name = StringTable.Label18Name()
        Me.Label18.Size = New System.Drawing.Size(71, 27)
        Me.Label18.TabIndex = 625
        Me.Label18.Text = StringTable.GetCachedString9461()
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.LightCyan
        Me.Label19.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(464, 160)
        Me.Label19.Name = StringTable.Label19Name()
        Me.Label19.Size = New System.Drawing.Size(71, 27)
        Me.Label19.TabIndex = 624
        Me.Label19.Text = StringTable.GetCachedString9461()
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ4r3bm1
        '
        Me.LblQ4r3bm1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ4r3bm1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ4r3bm1.Location = New System.Drawing.Point(541, 408)
        Me.LblQ4r3bm1.Name = StringTable.GetCachedString9462()
        Me.LblQ4r3bm1.Size = New System.Drawing.Size(71, 27)
        Me.LblQ4r3bm1.TabIndex = 635
        Me.LblQ4r3bm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ3r3bm1
        '
        Me.LblQ3r3bm1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ3r3bm1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ3r3bm1.Location = New System.Drawing.Point(541, 325)
        Me.LblQ3r3bm1.Name = StringTable.GetCachedString9463()
        Me.LblQ3r3bm1.Size = New System.Drawing.Size(71, 27)
        Me.LblQ3r3bm1.TabIndex = 634
        Me.LblQ3r3bm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ2r3bm1
        '
        Me.LblQ2r3bm1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ2r3bm1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ2r3bm1.Location = New System.Drawing.Point(541, 242)
        Me.LblQ2r3bm1.Name = StringTable.GetCachedString9464()
        Me.LblQ2r3bm1.Size = New System.Drawing.Size(71, 27)
        Me.LblQ2r3bm1.TabIndex = 633
        Me.LblQ2r3bm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ1r3bm1
        '
        Me.LblQ1r3bm1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ1r3bm1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ1r3bm1.Location = New System.Drawing.Point(541, 160)
        Me.LblQ1r3bm1.Name = StringTable.GetCachedString9465()
        Me.LblQ1r3bm1.Size = New System.Drawing.Size(71, 27)
        Me.LblQ1r3bm1.TabIndex = 632
        Me.LblQ1r3bm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ4r1m1
        '
        Me.LblQ4r1m1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ4r1m1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ4r1m1.Location = New System.Drawing.Point(541, 366)
        Me.LblQ4r1m1.Name = StringTable.GetCachedString9466()
        Me.LblQ4r1m1.Size = New System.Drawing.Size(71, 37)
        Me.LblQ4r1m1.TabIndex = 631
        Me.LblQ4r1m1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ3r1m1
        '
        Me.LblQ3r1m1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ3r1m1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ3r1m1.Location = New System.Drawing.Point(541, 283)
        Me.LblQ3r1m1.Name = StringTable.GetCachedString9467()
        Me.LblQ3r1m1.Size = New System.Drawing.Size(71, 37)
        Me.LblQ3r1m1.TabIndex = 630
        Me.LblQ3r1m1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ2r1m1
        '
        Me.LblQ2r1m1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ2r1m1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ2r1m1.Location = New System.Drawing.Point(541, 200)
        Me.LblQ2r1m1.Name = StringTable.GetCachedString9468()
        Me.LblQ2r1m1.Size = New System.Drawing.Size(71, 37)
        Me.LblQ2r1m1.TabIndex = 629
        Me.LblQ2r1m1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ1r1m1
        '
        Me.LblQ1r1m1.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ1r1m1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ1r1m1.Location = New System.Drawing.Point(541, 118)
        Me.LblQ1r1m1.Name = StringTable.GetCachedString9469()
        Me.LblQ1r1m1.Size = New System.Drawing.Size(71, 37)
        Me.LblQ1r1m1.TabIndex = 628
        Me.LblQ1r1m1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ4r3bm2
        '
        Me.LblQ4r3bm2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ4r3bm2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ4r3bm2.Location = New System.Drawing.Point(618, 408)
        Me.LblQ4r3bm2.Name = StringTable.GetCachedString9470()
        Me.LblQ4r3bm2.Size = New System.Drawing.Size(71, 27)
        Me.LblQ4r3bm2.TabIndex = 643
        Me.LblQ4r3bm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ3r3bm2
        '
        Me.LblQ3r3bm2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ3r3bm2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ3r3bm2.Location = New System.Drawing.Point(618, 325)
        Me.LblQ3r3bm2.Name = StringTable.GetCachedString9471()
        Me.LblQ3r3bm2.Size = New System.Drawing.Size(71, 27)
        Me.LblQ3r3bm2.TabIndex = 642
        Me.LblQ3r3bm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ2r3bm2
        '
        Me.LblQ2r3bm2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ2r3bm2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ2r3bm2.Location = New System.Drawing.Point(618, 242)
        Me.LblQ2r3bm2.Name = StringTable.GetCachedString9472()
        Me.LblQ2r3bm2.Size = New System.Drawing.Size(71, 27)
        Me.LblQ2r3bm2.TabIndex = 641
        Me.LblQ2r3bm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ1r3bm2
        '
        Me.LblQ1r3bm2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ1r3bm2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ1r3bm2.Location = New System.Drawing.Point(618, 160)
        Me.LblQ1r3bm2.Name = StringTable.GetCachedString9473()
        Me.LblQ1r3bm2.Size = New System.Drawing.Size(71, 27)
        Me.LblQ1r3bm2.TabIndex = 640
        Me.LblQ1r3bm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ4r1m2
        '
        Me.LblQ4r1m2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ4r1m2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ4r1m2.Location = New System.Drawing.Point(618, 366)
        Me.LblQ4r1m2.Name = StringTable.GetCachedString9474()
        Me.LblQ4r1m2.Size = New System.Drawing.Size(71, 37)
        Me.LblQ4r1m2.TabIndex = 639
        Me.LblQ4r1m2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ3r1m2
        '
        Me.LblQ3r1m2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ3r1m2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ3r1m2.Location = New System.Drawing.Point(618, 283)
        Me.LblQ3r1m2.Name = StringTable.GetCachedString9475()
        Me.LblQ3r1m2.Size = New System.Drawing.Size(71, 37)
        Me.LblQ3r1m2.TabIndex = 638
        Me.LblQ3r1m2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ2r1m2
        '
        Me.LblQ2r1m2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ2r1m2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ2r1m2.Location = New System.Drawing.Point(618, 200)
        Me.LblQ2r1m2.Name = StringTable.GetCachedString9476()
        Me.LblQ2r1m2.Size = New System.Drawing.Size(71, 37)
        Me.LblQ2r1m2.TabIndex = 637
        Me.LblQ2r1m2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ1r1m2
        '
        Me.LblQ1r1m2.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ1r1m2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ1r1m2.Location = New System.Drawing.Point(618, 118)
        Me.LblQ1r1m2.Name = StringTable.GetCachedString9477()
        Me.LblQ1r1m2.Size = New System.Drawing.Size(71, 37)
        Me.LblQ1r1m2.TabIndex = 636
        Me.LblQ1r1m2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ4r3bm3
        '
        Me.LblQ4r3bm3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ4r3bm3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ4r3bm3.Location = New System.Drawing.Point(695, 408)
        Me.LblQ4r3bm3.Name = StringTable.GetCachedString9478()
        Me.LblQ4r3bm3.Size = New System.Drawing.Size(71, 27)
        Me.LblQ4r3bm3.TabIndex = 651
        Me.LblQ4r3bm3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ3r3bm3
        '
        Me.LblQ3r3bm3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ3r3bm3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ3r3bm3.Location = New System.Drawing.Point(695, 325)
        Me.LblQ3r3bm3.Name = StringTable.GetCachedString9479()
        Me.LblQ3r3bm3.Size = New System.Drawing.Size(71, 27)
        Me.LblQ3r3bm3.TabIndex = 650
        Me.LblQ3r3bm3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ2r3bm3
        '
        Me.LblQ2r3bm3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ2r3bm3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ2r3bm3.Location = New System.Drawing.Point(695, 242)
        Me.LblQ2r3bm3.Name = StringTable.GetCachedString9480()
        Me.LblQ2r3bm3.Size = New System.Drawing.Size(71, 27)
        Me.LblQ2r3bm3.TabIndex = 649
        Me.LblQ2r3bm3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ1r3bm3
        '
        Me.LblQ1r3bm3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ1r3bm3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ1r3bm3.Location = New System.Drawing.Point(695, 160)
        Me.LblQ1r3bm3.Name = StringTable.GetCachedString9481()
        Me.LblQ1r3bm3.Size = New System.Drawing.Size(71, 27)
        Me.LblQ1r3bm3.TabIndex = 648
        Me.LblQ1r3bm3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ4r1m3
        '
        Me.LblQ4r1m3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ4r1m3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ4r1m3.Location = New System.Drawing.Point(695, 366)
        Me.LblQ4r1m3.Name = StringTable.GetCachedString9482()
        Me.LblQ4r1m3.Size = New System.Drawing.Size(71, 37)
        Me.LblQ4r1m3.TabIndex = 647
        Me.LblQ4r1m3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ3r1m3
        '
        Me.LblQ3r1m3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ3r1m3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ3r1m3.Location = New System.Drawing.Point(695, 283)
        Me.LblQ3r1m3.Name = StringTable.GetCachedString9483()
        Me.LblQ3r1m3.Size = New System.Drawing.Size(71, 37)
        Me.LblQ3r1m3.TabIndex = 646
        Me.LblQ3r1m3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ2r1m3
        '
        Me.LblQ2r1m3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ2r1m3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ2r1m3.Location = New System.Drawing.Point(695, 200)
        Me.LblQ2r1m3.Name = StringTable.GetCachedString9484()
        Me.LblQ2r1m3.Size = New System.Drawing.Size(71, 37)
        Me.LblQ2r1m3.TabIndex = 645
        Me.LblQ2r1m3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblQ1r1m3
        '
        Me.LblQ1r1m3.BackColor = System.Drawing.Color.AliceBlue
        Me.LblQ1r1m3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQ1r1m3.Location = New System.Drawing.Point(695, 118)
        Me.LblQ1r1m3.Name = StringTable.GetCachedString9485()
        Me.LblQ1r1m3.Size = New System.Drawing.Size(71, 37)
        Me.LblQ1r1m3.TabIndex = 644
        Me.LblQ1r1m3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Lavender
        Me.Label20.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(187, 68)
        Me.Label20.Name = StringTable.Label20Name()
        Me.Label20.Size = New System.Drawing.Size(43, 30)
        Me.Label20.TabIndex = 652
        Me.Label20.Text = StringTable.GetCachedString9486()
        '
        'LblPeriodatSiteQ4
        '
        Me.LblPeriodatSiteQ4.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ4.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodatSiteQ4.Location = New System.Drawing.Point(187, 366)
        Me.LblPeriodatSiteQ4.Name = StringTable.GetString9201()
        Me.LblPeriodatSiteQ4.Size = New System.Drawing.Size(42, 69)
        Me.LblPeriodatSiteQ4.TabIndex = 656
        Me.LblPeriodatSiteQ4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodatSiteQ3
        '
        Me.LblPeriodatSiteQ3.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ3.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodatSiteQ3.Location = New System.Drawing.Point(187, 283)
        Me.LblPeriodatSiteQ3.Name = StringTable.GetString9202()
        Me.LblPeriodatSiteQ3.Size = New System.Drawing.Size(42, 69)
        Me.LblPeriodatSiteQ3.TabIndex = 655
        Me.LblPeriodatSiteQ3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodatSiteQ2
        '
        Me.LblPeriodatSiteQ2.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodatSiteQ2.Location = New System.Drawing.Point(187, 200)
        Me.LblPeriodatSiteQ2.Name = StringTable.GetString9203()
        Me.LblPeriodatSiteQ2.Size = New System.Drawing.Size(42, 69)
        Me.LblPeriodatSiteQ2.TabIndex = 654
        Me.LblPeriodatSiteQ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodatSiteQ1
        '
        Me.LblPeriodatSiteQ1.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ1.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodatSiteQ1.Location = New System.Drawing.Point(187, 118)
        Me.LblPeriodatSiteQ1.Name = StringTable.GetString9204()
        Me.LblPeriodatSiteQ1.Size = New System.Drawing.Size(42, 56)
        Me.LblPeriodatSiteQ1.TabIndex = 653
        Me.LblPeriodatSiteQ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCollectWebData
        '
        Me.btnCollectWebData.BackColor = System.Drawing.Color.Honeydew
        Me.btnCollectWebData.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollectWebData.Location = New System.Drawing.Point(524, 16)
        Me.btnCollectWebData.Name = StringTable.GetCachedString9487()
        Me.btnCollectWebData.Size = New System.Drawing.Size(242, 36)
        Me.btnCollectWebData.TabIndex = 657
        Me.btnCollectWebData.Text = StringTable.GetCachedString9488()
        Me.btnCollectWebData.UseVisualStyleBackColor = False
        '
        'btnLoginQRMP
        '
        Me.btnLoginQRMP.BackColor = System.Drawing.Color.Azure
        Me.btnLoginQRMP.Font = New System.Drawing.Font(StringTable.ButtonFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoginQRMP.Location = New System.Drawing.Point(18, 448)
        Me.btnLoginQRMP.Name = StringTable.GetCachedString9489()
        Me.btnLoginQRMP.Size = New System.Drawing.Size(180, 36)
        Me.btnLoginQRMP.TabIndex = 658
        Me.btnLoginQRMP.Text = StringTable.GetCachedString9490()
        Me.btnLoginQRMP.UseVisualStyleBackColor = False
        Me.btnLoginQRMP.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.Snow
        Me.lblMsg.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Maroon
        Me.lblMsg.Location = New System.Drawing.Point(204, 448)
        Me.lblMsg.Name = StringTable.GetCachedString9491()
        Me.lblMsg.Size = New System.Drawing.Size(480, 44)
        Me.lblMsg.TabIndex = 659
        Me.lblMsg.Text = StringTable.GetCachedString9492()
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsg.Visible = False
        '
        'chkEditPeriod
        '
        Me.chkEditPeriod.AutoSize = True
        Me.chkEditPeriod.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEditPeriod.ForeColor = System.Drawing.Color.Black
        Me.chkEditPeriod.Location = New System.Drawing.Point(46, 450)
        Me.chkEditPeriod.Name = StringTable.GetCachedString9493()
        Me.chkEditPeriod.Size = New System.Drawing.Size(134, 34)
        Me.chkEditPeriod.TabIndex = 660
        Me.chkEditPeriod.Text = StringTable.GetCachedString9494()
        Me.chkEditPeriod.UseVisualStyleBackColor = True
        Me.chkEditPeriod.Visible = False
        '
        'QuarterlyReturnForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(779, 508)
        Me.Controls.Add(Me.btnCollectWebData)
        Me.Controls.Add(Me.LblPeriodatSiteQ4)
        Me.Controls.Add(Me.LblPeriodatSiteQ3)
        Me.Controls.Add(Me.LblPeriodatSiteQ2)
        Me.Controls.Add(Me.LblPeriodatSiteQ1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LblQ4r3bm3)
        Me.Controls.Add(Me.LblQ3r3bm3)
        Me.Controls.Add(Me.LblQ2r3bm3)
        Me.Controls.Add(Me.LblQ1r3bm3)
        Me.Controls.Add(Me.LblQ4r1m3)
        Me.Controls.Add(Me.LblQ3r1m3)
        Me.Controls.Add(Me.LblQ2r1m3)
        Me.Controls.Add(Me.LblQ1r1m3)
        Me.Controls.Add(Me.LblQ4r3bm2)
        Me.Controls.Add(Me.LblQ3r3bm2)
        Me.Controls.Add(Me.LblQ2r3bm2)
        Me.Controls.Add(Me.LblQ1r3bm2)
        Me.Controls.Add(Me.LblQ4r1m2)
        Me.Controls.Add(Me.LblQ3r1m2)
        Me.Controls.Add(Me.LblQ2r1m2)
        Me.Controls.Add(Me.LblQ1r1m2)
        Me.Controls.Add(Me.LblQ4r3bm1)
        Me.Controls.Add(Me.LblQ3r3bm1)
        Me.Controls.Add(Me.LblQ2r3bm1)
        Me.Controls.Add(Me.LblQ1r3bm1)
        Me.Controls.Add(Me.LblQ4r1m1)
        Me.Controls.Add(Me.LblQ3r1m1)
        Me.Controls.Add(Me.LblQ2r1m1)
        Me.Controls.Add(Me.LblQ1r1m1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LblSelectionFrom4)
        Me.Controls.Add(Me.LblSelectionFrom3)
        Me.Controls.Add(Me.LblSelectionFrom2)
        Me.Controls.Add(Me.LblSelectionFrom1)
        Me.Controls.Add(Me.LblActionQ4)
        Me.Controls.Add(Me.LblActionQ3)
        Me.Controls.Add(Me.LblActionQ2)
        Me.Controls.Add(Me.LblActionQ1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnSAVE)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblRetType)
        Me.Controls.Add(Me.LblRetTypeQ3)
        Me.Controls.Add(Me.PnlRetTypeQ3)
        Me.Controls.Add(Me.LblRetTypeQ2)
        Me.Controls.Add(Me.PnlRetTypeQ2)
        Me.Controls.Add(Me.LblRetTypeQ1)
        Me.Controls.Add(Me.PnlRetTypeQ1)
        Me.Controls.Add(Me.LblRetTypeQ4)
        Me.Controls.Add(Me.PnlRetTypeQ4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.chkEditPeriod)
        Me.Controls.Add(Me.btnLoginQRMP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.GetCachedString9495()
        Me.Text = StringTable.GetCachedString9496()
        Me.PnlRetTypeQ3.ResumeLayout(False)
        Me.PnlRetTypeQ3.PerformLayout()
        Me.PnlRetTypeQ2.ResumeLayout(False)
        Me.PnlRetTypeQ2.PerformLayout()
        Me.PnlRetTypeQ1.ResumeLayout(False)
        Me.PnlRetTypeQ1.PerformLayout()
        Me.PnlRetTypeQ4.ResumeLayout(False)
        Me.PnlRetTypeQ4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblRetType As System.Windows.Forms.Label
    Friend WithEvents LblRetTypeQ3 As System.Windows.Forms.Label
    Friend WithEvents PnlRetTypeQ3 As System.Windows.Forms.Panel
    Friend WithEvents rdQuarterlyQ3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthlyQ3 As System.Windows.Forms.RadioButton
    Friend WithEvents LblRetTypeQ2 As System.Windows.Forms.Label
    Friend WithEvents PnlRetTypeQ2 As System.Windows.Forms.Panel
    Friend WithEvents rdQuarterlyQ2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthlyQ2 As System.Windows.Forms.RadioButton
    Friend WithEvents LblRetTypeQ1 As System.Windows.Forms.Label
    Friend WithEvents PnlRetTypeQ1 As System.Windows.Forms.Panel
    Friend WithEvents rdQuarterlyQ1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthlyQ1 As System.Windows.Forms.RadioButton
    Friend WithEvents LblRetTypeQ4 As System.Windows.Forms.Label
    Friend WithEvents PnlRetTypeQ4 As System.Windows.Forms.Panel
    Friend WithEvents rdQuarterlyQ4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthlyQ4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSAVE As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblActionQ4 As System.Windows.Forms.Label
    Friend WithEvents LblActionQ3 As System.Windows.Forms.Label
    Friend WithEvents LblActionQ2 As System.Windows.Forms.Label
    Friend WithEvents LblActionQ1 As System.Windows.Forms.Label
    Friend WithEvents LblSelectionFrom1 As System.Windows.Forms.Label
    Friend WithEvents LblSelectionFrom2 As System.Windows.Forms.Label
    Friend WithEvents LblSelectionFrom3 As System.Windows.Forms.Label
    Friend WithEvents LblSelectionFrom4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LblQ4r3bm1 As System.Windows.Forms.Label
    Friend WithEvents LblQ3r3bm1 As System.Windows.Forms.Label
    Friend WithEvents LblQ2r3bm1 As System.Windows.Forms.Label
    Friend WithEvents LblQ1r3bm1 As System.Windows.Forms.Label
    Friend WithEvents LblQ4r1m1 As System.Windows.Forms.Label
    Friend WithEvents LblQ3r1m1 As System.Windows.Forms.Label
    Friend WithEvents LblQ2r1m1 As System.Windows.Forms.Label
    Friend WithEvents LblQ1r1m1 As System.Windows.Forms.Label
    Friend WithEvents LblQ4r3bm2 As System.Windows.Forms.Label
    Friend WithEvents LblQ3r3bm2 As System.Windows.Forms.Label
    Friend WithEvents LblQ2r3bm2 As System.Windows.Forms.Label
    Friend WithEvents LblQ1r3bm2 As System.Windows.Forms.Label
    Friend WithEvents LblQ4r1m2 As System.Windows.Forms.Label
    Friend WithEvents LblQ3r1m2 As System.Windows.Forms.Label
    Friend WithEvents LblQ2r1m2 As System.Windows.Forms.Label
    Friend WithEvents LblQ1r1m2 As System.Windows.Forms.Label
    Friend WithEvents LblQ4r3bm3 As System.Windows.Forms.Label
    Friend WithEvents LblQ3r3bm3 As System.Windows.Forms.Label
    Friend WithEvents LblQ2r3bm3 As System.Windows.Forms.Label
    Friend WithEvents LblQ1r3bm3 As System.Windows.Forms.Label
    Friend WithEvents LblQ4r1m3 As System.Windows.Forms.Label
    Friend WithEvents LblQ3r1m3 As System.Windows.Forms.Label
    Friend WithEvents LblQ2r1m3 As System.Windows.Forms.Label
    Friend WithEvents LblQ1r1m3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblPeriodatSiteQ4 As System.Windows.Forms.Label
    Friend WithEvents LblPeriodatSiteQ3 As System.Windows.Forms.Label
    Friend WithEvents LblPeriodatSiteQ2 As System.Windows.Forms.Label
    Friend WithEvents LblPeriodatSiteQ1 As System.Windows.Forms.Label
    Friend WithEvents btnCollectWebData As System.Windows.Forms.Button
    Friend WithEvents btnLoginQRMP As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents chkEditPeriod As System.Windows.Forms.CheckBox
End Class
End Namespace
