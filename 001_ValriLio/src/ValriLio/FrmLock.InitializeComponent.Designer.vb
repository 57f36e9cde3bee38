Namespace ValriLio
Partial Class FrmLock
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLock))
        Me.PnlStup = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkOpBal = New System.Windows.Forms.CheckBox()
        Me.BtnOk = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ChkSal12 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc12 = New System.Windows.Forms.CheckBox()
        Me.ChkJV12 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec12 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay12 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq12 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay12 = New System.Windows.Forms.CheckBox()
        Me.ChkSal11 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc11 = New System.Windows.Forms.CheckBox()
        Me.ChkJV11 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec11 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay11 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq11 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay11 = New System.Windows.Forms.CheckBox()
        Me.ChkSal10 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc10 = New System.Windows.Forms.CheckBox()
        Me.ChkJV10 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec10 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay10 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq10 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay10 = New System.Windows.Forms.CheckBox()
        Me.ChkSal9 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc9 = New System.Windows.Forms.CheckBox()
        Me.ChkJV9 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec9 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay9 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq9 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay9 = New System.Windows.Forms.CheckBox()
        Me.ChkSal8 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc8 = New System.Windows.Forms.CheckBox()
        Me.ChkJV8 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec8 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay8 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq8 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay8 = New System.Windows.Forms.CheckBox()
        Me.ChkSal7 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc7 = New System.Windows.Forms.CheckBox()
        Me.ChkJV7 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec7 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay7 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq7 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay7 = New System.Windows.Forms.CheckBox()
        Me.ChkSal6 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc6 = New System.Windows.Forms.CheckBox()
        Me.ChkJV6 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec6 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay6 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq6 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay6 = New System.Windows.Forms.CheckBox()
        Me.ChkSal5 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc5 = New System.Windows.Forms.CheckBox()
        Me.ChkJV5 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec5 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay5 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq5 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay5 = New System.Windows.Forms.CheckBox()
        Me.ChkSal4 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc4 = New System.Windows.Forms.CheckBox()
        Me.ChkJV4 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec4 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay4 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq4 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay4 = New System.Windows.Forms.CheckBox()
        Me.ChkSal3 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc3 = New System.Windows.Forms.CheckBox()
        Me.ChkJV3 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec3 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay3 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq3 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay3 = New System.Windows.Forms.CheckBox()
        Me.ChkSal2 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc2 = New System.Windows.Forms.CheckBox()
        Me.ChkJV2 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec2 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay2 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq2 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay2 = New System.Windows.Forms.CheckBox()
        Me.ChkSal1 = New System.Windows.Forms.CheckBox()
        Me.ChkPurc1 = New System.Windows.Forms.CheckBox()
        Me.ChkJV1 = New System.Windows.Forms.CheckBox()
        Me.ChkCRec1 = New System.Windows.Forms.CheckBox()
        Me.ChkCPay1 = New System.Windows.Forms.CheckBox()
        Me.ChkBChq1 = New System.Windows.Forms.CheckBox()
        Me.ChkBPay1 = New System.Windows.Forms.CheckBox()
        Me.Lblmon12 = New System.Windows.Forms.Label()
        Me.Lblmon11 = New System.Windows.Forms.Label()
        Me.Lblmon10 = New System.Windows.Forms.Label()
        Me.Lblmon9 = New System.Windows.Forms.Label()
        Me.Lblmon8 = New System.Windows.Forms.Label()
        Me.Lblmon7 = New System.Windows.Forms.Label()
        Me.Lblmon6 = New System.Windows.Forms.Label()
        Me.Lblmon5 = New System.Windows.Forms.Label()
        Me.Lblmon4 = New System.Windows.Forms.Label()
        Me.Lblmon3 = New System.Windows.Forms.Label()
        Me.Lblmon2 = New System.Windows.Forms.Label()
        Me.Lblmon1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlPswd = New System.Windows.Forms.Panel()
        Me.BtnPassBack = New System.Windows.Forms.Button()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.TxtPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkLedgerAcMaster = New System.Windows.Forms.CheckBox()
        Me.PnlStup.SuspendLayout()
        Me.PnlPswd.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlStup
        '
        Me.PnlStup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlStup.Controls.Add(Me.chkLedgerAcMaster)
        Me.PnlStup.Controls.Add(Me.Label3)
        Me.PnlStup.Controls.Add(Me.chkOpBal)
        Me.PnlStup.Controls.Add(Me.BtnOk)
        Me.PnlStup.Controls.Add(Me.Label80)
        Me.PnlStup.Controls.Add(Me.Label79)
        Me.PnlStup.Controls.Add(Me.Label78)
        Me.PnlStup.Controls.Add(Me.Label77)
        Me.PnlStup.Controls.Add(Me.Label76)
        Me.PnlStup.Controls.Add(Me.Label75)
        Me.PnlStup.Controls.Add(Me.Label74)
        Me.PnlStup.Controls.Add(Me.ChkSal12)
        Me.PnlStup.Controls.Add(Me.ChkPurc12)
        Me.PnlStup.Controls.Add(Me.ChkJV12)
        Me.PnlStup.Controls.Add(Me.ChkCRec12)
        Me.PnlStup.Controls.Add(Me.ChkCPay12)
        Me.PnlStup.Controls.Add(Me.ChkBChq12)
        Me.PnlStup.Controls.Add(Me.ChkBPay12)
        Me.PnlStup.Controls.Add(Me.ChkSal11)
        Me.PnlStup.Controls.Add(Me.ChkPurc11)
        Me.PnlStup.Controls.Add(Me.ChkJV11)
        Me.PnlStup.Controls.Add(Me.ChkCRec11)
        Me.PnlStup.Controls.Add(Me.ChkCPay11)
        Me.PnlStup.Controls.Add(Me.ChkBChq11)
        Me.PnlStup.Controls.Add(Me.ChkBPay11)
        Me.PnlStup.Controls.Add(Me.ChkSal10)
        Me.PnlStup.Controls.Add(Me.ChkPurc10)
        Me.PnlStup.Controls.Add(Me.ChkJV10)
        Me.PnlStup.Controls.Add(Me.ChkCRec10)
        Me.PnlStup.Controls.Add(Me.ChkCPay10)
        Me.PnlStup.Controls.Add(Me.ChkBChq10)
        Me.PnlStup.Controls.Add(Me.ChkBPay10)
        Me.PnlStup.Controls.Add(Me.ChkSal9)
        Me.PnlStup.Controls.Add(Me.ChkPurc9)
        Me.PnlStup.Controls.Add(Me.ChkJV9)
        Me.PnlStup.Controls.Add(Me.ChkCRec9)
        Me.PnlStup.Controls.Add(Me.ChkCPay9)
        Me.PnlStup.Controls.Add(Me.ChkBChq9)
        Me.PnlStup.Controls.Add(Me.ChkBPay9)
        Me.PnlStup.Controls.Add(Me.ChkSal8)
        Me.PnlStup.Controls.Add(Me.ChkPurc8)
        Me.PnlStup.Controls.Add(Me.ChkJV8)
        Me.PnlStup.Controls.Add(Me.ChkCRec8)
        Me.PnlStup.Controls.Add(Me.ChkCPay8)
        Me.PnlStup.Controls.Add(Me.ChkBChq8)
        Me.PnlStup.Controls.Add(Me.ChkBPay8)
        Me.PnlStup.Controls.Add(Me.ChkSal7)
        Me.PnlStup.Controls.Add(Me.ChkPurc7)
        Me.PnlStup.Controls.Add(Me.ChkJV7)
        Me.PnlStup.Controls.Add(Me.ChkCRec7)
        Me.PnlStup.Controls.Add(Me.ChkCPay7)
        Me.PnlStup.Controls.Add(Me.ChkBChq7)
        Me.PnlStup.Controls.Add(Me.ChkBPay7)
        Me.PnlStup.Controls.Add(Me.ChkSal6)
        Me.PnlStup.Controls.Add(Me.ChkPurc6)
        Me.PnlStup.Controls.Add(Me.ChkJV6)
        Me.PnlStup.Controls.Add(Me.ChkCRec6)
        Me.PnlStup.Controls.Add(Me.ChkCPay6)
        Me.PnlStup.Controls.Add(Me.ChkBChq6)
        Me.PnlStup.Controls.Add(Me.ChkBPay6)
        Me.PnlStup.Controls.Add(Me.ChkSal5)
        Me.PnlStup.Controls.Add(Me.ChkPurc5)
        Me.PnlStup.Controls.Add(Me.ChkJV5)
        Me.PnlStup.Controls.Add(Me.ChkCRec5)
        Me.PnlStup.Controls.Add(Me.ChkCPay5)
        Me.PnlStup.Controls.Add(Me.ChkBChq5)
        Me.PnlStup.Controls.Add(Me.ChkBPay5)
        Me.PnlStup.Controls.Add(Me.ChkSal4)
        Me.PnlStup.Controls.Add(Me.ChkPurc4)
        Me.PnlStup.Controls.Add(Me.ChkJV4)
        Me.PnlStup.Controls.Add(Me.ChkCRec4)
        Me.PnlStup.Controls.Add(Me.ChkCPay4)
        Me.PnlStup.Controls.Add(Me.ChkBChq4)
        Me.PnlStup.Controls.Add(Me.ChkBPay4)
        Me.PnlStup.Controls.Add(Me.ChkSal3)
        Me.PnlStup.Controls.Add(Me.ChkPurc3)
        Me.PnlStup.Controls.Add(Me.ChkJV3)
        Me.PnlStup.Controls.Add(Me.ChkCRec3)
        Me.PnlStup.Controls.Add(Me.ChkCPay3)
        Me.PnlStup.Controls.Add(Me.ChkBChq3)
        Me.PnlStup.Controls.Add(Me.ChkBPay3)
        Me.PnlStup.Controls.Add(Me.ChkSal2)
        Me.PnlStup.Controls.Add(Me.ChkPurc2)
        Me.PnlStup.Controls.Add(Me.ChkJV2)
        Me.PnlStup.Controls.Add(Me.ChkCRec2)
        Me.PnlStup.Controls.Add(Me.ChkCPay2)
        Me.PnlStup.Controls.Add(Me.ChkBChq2)
        Me.PnlStup.Controls.Add(Me.ChkBPay2)
        Me.PnlStup.Controls.Add(Me.ChkSal1)
        Me.PnlStup.Controls.Add(Me.ChkPurc1)
        Me.PnlStup.Controls.Add(Me.ChkJV1)
        Me.PnlStup.Controls.Add(Me.ChkCRec1)
        Me.PnlStup.Controls.Add(Me.ChkCPay1)
        Me.PnlStup.Controls.Add(Me.ChkBChq1)
        Me.PnlStup.Controls.Add(Me.ChkBPay1)
        Me.PnlStup.Controls.Add(Me.Lblmon12)
        Me.PnlStup.Controls.Add(Me.Lblmon11)
        Me.PnlStup.Controls.Add(Me.Lblmon10)
        Me.PnlStup.Controls.Add(Me.Lblmon9)
        Me.PnlStup.Controls.Add(Me.Lblmon8)
        Me.PnlStup.Controls.Add(Me.Lblmon7)
        Me.PnlStup.Controls.Add(Me.Lblmon6)
        Me.PnlStup.Controls.Add(Me.Lblmon5)
        Me.PnlStup.Controls.Add(Me.Lblmon4)
        Me.PnlStup.Controls.Add(Me.Lblmon3)
        Me.PnlStup.Controls.Add(Me.Lblmon2)
        Me.PnlStup.Controls.Add(Me.Lblmon1)
        Me.PnlStup.Controls.Add(Me.Label1)
        Me.PnlStup.Controls.Add(Me.Label2)
        Me.PnlStup.Location = New System.Drawing.Point(2, 32)
        Me.PnlStup.Name = "PnlStup"
        Me.PnlStup.Size = New System.Drawing.Size(796, 485)
        Me.PnlStup.TabIndex = 290
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(0, 413)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(796, 4)
        Me.Label3.TabIndex = 295
        '
        'chkOpBal
        '
        Me.chkOpBal.AutoSize = True
        Me.chkOpBal.Location = New System.Drawing.Point(160, 439)
        Me.chkOpBal.Name = "chkOpBal"
        Me.chkOpBal.Size = New System.Drawing.Size(108, 17)
        Me.chkOpBal.TabIndex = 294
        Me.chkOpBal.Text = "Opening Balance"
        Me.chkOpBal.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOk.FlatAppearance.BorderSize = 2
        Me.BtnOk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.ForeColor = System.Drawing.Color.Navy
        Me.BtnOk.Image = CType(resources.GetObject("BtnOk.Image"), System.Drawing.Image)
        Me.BtnOk.Location = New System.Drawing.Point(688, 428)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(92, 46)
        Me.BtnOk.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.onFocus
        Me.BtnOk.TabIndex = 201
        Me.BtnOk.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.BtnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnOk.UseMnemonic = False
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Navy
        Me.Label80.Location = New System.Drawing.Point(678, 15)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(37, 15)
        Me.Label80.TabIndex = 205
        Me.Label80.Text = "SALE"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Navy
        Me.Label79.Location = New System.Drawing.Point(573, 15)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(70, 15)
        Me.Label79.TabIndex = 204
        Me.Label79.Text = "PURCHASE"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Navy
        Me.Label78.Location = New System.Drawing.Point(507, 15)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(27, 15)
        Me.Label78.TabIndex = 203
        Me.Label78.Text = "J.V."
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Navy
        Me.Label77.Location = New System.Drawing.Point(383, 15)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(98, 15)
        Me.Label77.TabIndex = 202
        Me.Label77.Text = "CASH RECEIVED"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Navy
        Me.Label76.Location = New System.Drawing.Point(310, 15)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(68, 15)
        Me.Label76.TabIndex = 201
        Me.Label76.Text = "CASH PAID"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Navy
        Me.Label75.Location = New System.Drawing.Point(229, 15)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(54, 15)
        Me.Label75.TabIndex = 200
        Me.Label75.Text = "CHEQUE"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Navy
        Me.Label74.Location = New System.Drawing.Point(132, 15)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(72, 15)
        Me.Label74.TabIndex = 199
        Me.Label74.Text = "PAY-IN-SLIP"
        '
        'ChkSal12
        '
        Me.ChkSal12.AutoSize = True
        Me.ChkSal12.Location = New System.Drawing.Point(688, 297)
        Me.ChkSal12.Name = "ChkSal12"
        Me.ChkSal12.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal12.TabIndex = 87
        Me.ChkSal12.UseVisualStyleBackColor = True
        '
        'ChkPurc12
        '
        Me.ChkPurc12.AutoSize = True
        Me.ChkPurc12.Location = New System.Drawing.Point(600, 297)
        Me.ChkPurc12.Name = "ChkPurc12"
        Me.ChkPurc12.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc12.TabIndex = 86
        Me.ChkPurc12.UseVisualStyleBackColor = True
        '
        'ChkJV12
        '
        Me.ChkJV12.AutoSize = True
        Me.ChkJV12.Location = New System.Drawing.Point(512, 297)
        Me.ChkJV12.Name = "ChkJV12"
        Me.ChkJV12.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV12.TabIndex = 85
        Me.ChkJV12.UseVisualStyleBackColor = True
        '
        'ChkCRec12
        '
        Me.ChkCRec12.AutoSize = True
        Me.ChkCRec12.Location = New System.Drawing.Point(424, 297)
        Me.ChkCRec12.Name = "ChkCRec12"
        Me.ChkCRec12.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec12.TabIndex = 84
        Me.ChkCRec12.UseVisualStyleBackColor = True
        '
        'ChkCPay12
        '
        Me.ChkCPay12.AutoSize = True
        Me.ChkCPay12.Location = New System.Drawing.Point(336, 297)
        Me.ChkCPay12.Name = "ChkCPay12"
        Me.ChkCPay12.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay12.TabIndex = 83
        Me.ChkCPay12.UseVisualStyleBackColor = True
        '
        'ChkBChq12
        '
        Me.ChkBChq12.AutoSize = True
        Me.ChkBChq12.Location = New System.Drawing.Point(248, 297)
        Me.ChkBChq12.Name = "ChkBChq12"
        Me.ChkBChq12.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq12.TabIndex = 82
        Me.ChkBChq12.UseVisualStyleBackColor = True
        '
        'ChkBPay12
        '
        Me.ChkBPay12.AutoSize = True
        Me.ChkBPay12.Location = New System.Drawing.Point(160, 297)
        Me.ChkBPay12.Name = "ChkBPay12"
        Me.ChkBPay12.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay12.TabIndex = 81
        Me.ChkBPay12.UseVisualStyleBackColor = True
        '
        'ChkSal11
        '
        Me.ChkSal11.AutoSize = True
        Me.ChkSal11.Location = New System.Drawing.Point(688, 266)
        Me.ChkSal11.Name = "ChkSal11"
        Me.ChkSal11.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal11.TabIndex = 77
        Me.ChkSal11.UseVisualStyleBackColor = True
        '
        'ChkPurc11
        '
        Me.ChkPurc11.AutoSize = True
        Me.ChkPurc11.Location = New System.Drawing.Point(600, 266)
        Me.ChkPurc11.Name = "ChkPurc11"
        Me.ChkPurc11.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc11.TabIndex = 76
        Me.ChkPurc11.UseVisualStyleBackColor = True
        '
        'ChkJV11
        '
        Me.ChkJV11.AutoSize = True
        Me.ChkJV11.Location = New System.Drawing.Point(512, 266)
        Me.ChkJV11.Name = "ChkJV11"
        Me.ChkJV11.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV11.TabIndex = 75
        Me.ChkJV11.UseVisualStyleBackColor = True
        '
        'ChkCRec11
        '
        Me.ChkCRec11.AutoSize = True
        Me.ChkCRec11.Location = New System.Drawing.Point(424, 266)
        Me.ChkCRec11.Name = "ChkCRec11"
        Me.ChkCRec11.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec11.TabIndex = 74
        Me.ChkCRec11.UseVisualStyleBackColor = True
        '
        'ChkCPay11
        '
        Me.ChkCPay11.AutoSize = True
        Me.ChkCPay11.Location = New System.Drawing.Point(336, 266)
        Me.ChkCPay11.Name = "ChkCPay11"
        Me.ChkCPay11.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay11.TabIndex = 73
        Me.ChkCPay11.UseVisualStyleBackColor = True
        '
        'ChkBChq11
        '
        Me.ChkBChq11.AutoSize = True
        Me.ChkBChq11.Location = New System.Drawing.Point(248, 266)
        Me.ChkBChq11.Name = "ChkBChq11"
        Me.ChkBChq11.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq11.TabIndex = 72
        Me.ChkBChq11.UseVisualStyleBackColor = True
        '
        'ChkBPay11
        '
        Me.ChkBPay11.AutoSize = True
        Me.ChkBPay11.Location = New System.Drawing.Point(160, 266)
        Me.ChkBPay11.Name = "ChkBPay11"
        Me.ChkBPay11.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay11.TabIndex = 71
        Me.ChkBPay11.UseVisualStyleBackColor = True
        '
        'ChkSal10
        '
        Me.ChkSal10.AutoSize = True
        Me.ChkSal10.Location = New System.Drawing.Point(688, 235)
        Me.ChkSal10.Name = "ChkSal10"
        Me.ChkSal10.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal10.TabIndex = 67
        Me.ChkSal10.UseVisualStyleBackColor = True
        '
        'ChkPurc10
        '
        Me.ChkPurc10.AutoSize = True
        Me.ChkPurc10.Location = New System.Drawing.Point(600, 235)
        Me.ChkPurc10.Name = "ChkPurc10"
        Me.ChkPurc10.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc10.TabIndex = 66
        Me.ChkPurc10.UseVisualStyleBackColor = True
        '
        'ChkJV10
        '
        Me.ChkJV10.AutoSize = True
        Me.ChkJV10.Location = New System.Drawing.Point(512, 235)
        Me.ChkJV10.Name = "ChkJV10"
        Me.ChkJV10.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV10.TabIndex = 65
        Me.ChkJV10.UseVisualStyleBackColor = True
        '
        'ChkCRec10
        '
        Me.ChkCRec10.AutoSize = True
        Me.ChkCRec10.Location = New System.Drawing.Point(424, 235)
        Me.ChkCRec10.Name = "ChkCRec10"
        Me.ChkCRec10.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec10.TabIndex = 64
        Me.ChkCRec10.UseVisualStyleBackColor = True
        '
        'ChkCPay10
        '
        Me.ChkCPay10.AutoSize = True
        Me.ChkCPay10.Location = New System.Drawing.Point(336, 235)
        Me.ChkCPay10.Name = "ChkCPay10"
        Me.ChkCPay10.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay10.TabIndex = 63
        Me.ChkCPay10.UseVisualStyleBackColor = True
        '
        'ChkBChq10
        '
        Me.ChkBChq10.AutoSize = True
        Me.ChkBChq10.Location = New System.Drawing.Point(248, 235)
        Me.ChkBChq10.Name = "ChkBChq10"
        Me.ChkBChq10.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq10.TabIndex = 62
        Me.ChkBChq10.UseVisualStyleBackColor = True
        '
        'ChkBPay10
        '
        Me.ChkBPay10.AutoSize = True
        Me.ChkBPay10.Location = New System.Drawing.Point(160, 235)
        Me.ChkBPay10.Name = "ChkBPay10"
        Me.ChkBPay10.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay10.TabIndex = 61
        Me.ChkBPay10.UseVisualStyleBackColor = True
        '
        'ChkSal9
        '
        Me.ChkSal9.AutoSize = True
        Me.ChkSal9.Location = New System.Drawing.Point(688, 204)
        Me.ChkSal9.Name = "ChkSal9"
        Me.ChkSal9.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal9.TabIndex = 57
        Me.ChkSal9.UseVisualStyleBackColor = True
        '
        'ChkPurc9
        '
        Me.ChkPurc9.AutoSize = True
        Me.ChkPurc9.Location = New System.Drawing.Point(600, 204)
        Me.ChkPurc9.Name = "ChkPurc9"
        Me.ChkPurc9.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc9.TabIndex = 56
        Me.ChkPurc9.UseVisualStyleBackColor = True
        '
        'ChkJV9
        '
        Me.ChkJV9.AutoSize = True
        Me.ChkJV9.Location = New System.Drawing.Point(512, 204)
        Me.ChkJV9.Name = "ChkJV9"
        Me.ChkJV9.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV9.TabIndex = 55
        Me.ChkJV9.UseVisualStyleBackColor = True
        '
        'ChkCRec9
        '
        Me.ChkCRec9.AutoSize = True
        Me.ChkCRec9.Location = New System.Drawing.Point(424, 204)
        Me.ChkCRec9.Name = "ChkCRec9"
        Me.ChkCRec9.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec9.TabIndex = 54
        Me.ChkCRec9.UseVisualStyleBackColor = True
        '
        'ChkCPay9
        '
        Me.ChkCPay9.AutoSize = True
        Me.ChkCPay9.Location = New System.Drawing.Point(336, 204)
        Me.ChkCPay9.Name = "ChkCPay9"
        Me.ChkCPay9.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay9.TabIndex = 53
        Me.ChkCPay9.UseVisualStyleBackColor = True
        '
        'ChkBChq9
        '
        Me.ChkBChq9.AutoSize = True
        Me.ChkBChq9.Location = New System.Drawing.Point(248, 204)
        Me.ChkBChq9.Name = "ChkBChq9"
        Me.ChkBChq9.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq9.TabIndex = 52
        Me.ChkBChq9.UseVisualStyleBackColor = True
        '
        'ChkBPay9
        '
        Me.ChkBPay9.AutoSize = True
        Me.ChkBPay9.Location = New System.Drawing.Point(160, 204)
        Me.ChkBPay9.Name = "ChkBPay9"
        Me.ChkBPay9.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay9.TabIndex = 51
        Me.ChkBPay9.UseVisualStyleBackColor = True
        '
        'ChkSal8
        '
        Me.ChkSal8.AutoSize = True
        Me.ChkSal8.Location = New System.Drawing.Point(688, 173)
        Me.ChkSal8.Name = "ChkSal8"
        Me.ChkSal8.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal8.TabIndex = 47
        Me.ChkSal8.UseVisualStyleBackColor = True
        '
        'ChkPurc8
        '
        Me.ChkPurc8.AutoSize = True
        Me.ChkPurc8.Location = New System.Drawing.Point(600, 173)
        Me.ChkPurc8.Name = "ChkPurc8"
        Me.ChkPurc8.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc8.TabIndex = 46
        Me.ChkPurc8.UseVisualStyleBackColor = True
        '
        'ChkJV8
        '
        Me.ChkJV8.AutoSize = True
        Me.ChkJV8.Location = New System.Drawing.Point(512, 173)
        Me.ChkJV8.Name = "ChkJV8"
        Me.ChkJV8.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV8.TabIndex = 45
        Me.ChkJV8.UseVisualStyleBackColor = True
        '
        'ChkCRec8
        '
        Me.ChkCRec8.AutoSize = True
        Me.ChkCRec8.Location = New System.Drawing.Point(424, 173)
        Me.ChkCRec8.Name = "ChkCRec8"
        Me.ChkCRec8.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec8.TabIndex = 44
        Me.ChkCRec8.UseVisualStyleBackColor = True
        '
        'ChkCPay8
        '
        Me.ChkCPay8.AutoSize = True
        Me.ChkCPay8.Location = New System.Drawing.Point(336, 173)
        Me.ChkCPay8.Name = "ChkCPay8"
        Me.ChkCPay8.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay8.TabIndex = 43
        Me.ChkCPay8.UseVisualStyleBackColor = True
        '
        'ChkBChq8
        '
        Me.ChkBChq8.AutoSize = True
        Me.ChkBChq8.Location = New System.Drawing.Point(248, 173)
        Me.ChkBChq8.Name = "ChkBChq8"
        Me.ChkBChq8.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq8.TabIndex = 42
        Me.ChkBChq8.UseVisualStyleBackColor = True
        '
        'ChkBPay8
        '
        Me.ChkBPay8.AutoSize = True
        Me.ChkBPay8.Location = New System.Drawing.Point(160, 173)
        Me.ChkBPay8.Name = "ChkBPay8"
        Me.ChkBPay8.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay8.TabIndex = 41
        Me.ChkBPay8.UseVisualStyleBackColor = True
        '
        'ChkSal7
        '
        Me.ChkSal7.AutoSize = True
        Me.ChkSal7.Location = New System.Drawing.Point(688, 142)
        Me.ChkSal7.Name = "ChkSal7"
        Me.ChkSal7.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal7.TabIndex = 37
        Me.ChkSal7.UseVisualStyleBackColor = True
        '
        'ChkPurc7
        '
        Me.ChkPurc7.AutoSize = True
        Me.ChkPurc7.Location = New System.Drawing.Point(600, 142)
        Me.ChkPurc7.Name = "ChkPurc7"
        Me.ChkPurc7.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc7.TabIndex = 36
        Me.ChkPurc7.UseVisualStyleBackColor = True
        '
        'ChkJV7
        '
        Me.ChkJV7.AutoSize = True
        Me.ChkJV7.Location = New System.Drawing.Point(512, 142)
        Me.ChkJV7.Name = "ChkJV7"
        Me.ChkJV7.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV7.TabIndex = 35
        Me.ChkJV7.UseVisualStyleBackColor = True
        '
        'ChkCRec7
        '
        Me.ChkCRec7.AutoSize = True
        Me.ChkCRec7.Location = New System.Drawing.Point(424, 142)
        Me.ChkCRec7.Name = "ChkCRec7"
        Me.ChkCRec7.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec7.TabIndex = 34
        Me.ChkCRec7.UseVisualStyleBackColor = True
        '
        'ChkCPay7
        '
        Me.ChkCPay7.AutoSize = True
        Me.ChkCPay7.Location = New System.Drawing.Point(336, 142)
        Me.ChkCPay7.Name = "ChkCPay7"
        Me.ChkCPay7.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay7.TabIndex = 33
        Me.ChkCPay7.UseVisualStyleBackColor = True
        '
        'ChkBChq7
        '
        Me.ChkBChq7.AutoSize = True
        Me.ChkBChq7.Location = New System.Drawing.Point(248, 142)
        Me.ChkBChq7.Name = "ChkBChq7"
        Me.ChkBChq7.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq7.TabIndex = 32
        Me.ChkBChq7.UseVisualStyleBackColor = True
        '
        'ChkBPay7
        '
        Me.ChkBPay7.AutoSize = True
        Me.ChkBPay7.Location = New System.Drawing.Point(160, 142)
        Me.ChkBPay7.Name = "ChkBPay7"
        Me.ChkBPay7.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay7.TabIndex = 31
        Me.ChkBPay7.UseVisualStyleBackColor = True
        '
        'ChkSal6
        '
        Me.ChkSal6.AutoSize = True
        Me.ChkSal6.Location = New System.Drawing.Point(688, 111)
        Me.ChkSal6.Name = "ChkSal6"
        Me.ChkSal6.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal6.TabIndex = 27
        Me.ChkSal6.UseVisualStyleBackColor = True
        '
        'ChkPurc6
        '
        Me.ChkPurc6.AutoSize = True
        Me.ChkPurc6.Location = New System.Drawing.Point(600, 111)
        Me.ChkPurc6.Name = "ChkPurc6"
        Me.ChkPurc6.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc6.TabIndex = 26
        Me.ChkPurc6.UseVisualStyleBackColor = True
        '
        'ChkJV6
        '
        Me.ChkJV6.AutoSize = True
        Me.ChkJV6.Location = New System.Drawing.Point(512, 111)
        Me.ChkJV6.Name = "ChkJV6"
        Me.ChkJV6.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV6.TabIndex = 25
        Me.ChkJV6.UseVisualStyleBackColor = True
        '
        'ChkCRec6
        '
        Me.ChkCRec6.AutoSize = True
        Me.ChkCRec6.Location = New System.Drawing.Point(424, 111)
        Me.ChkCRec6.Name = "ChkCRec6"
        Me.ChkCRec6.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec6.TabIndex = 24
        Me.ChkCRec6.UseVisualStyleBackColor = True
        '
        'ChkCPay6
        '
        Me.ChkCPay6.AutoSize = True
        Me.ChkCPay6.Location = New System.Drawing.Point(336, 111)
        Me.ChkCPay6.Name = "ChkCPay6"
        Me.ChkCPay6.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay6.TabIndex = 23
        Me.ChkCPay6.UseVisualStyleBackColor = True
        '
        'ChkBChq6
        '
        Me.ChkBChq6.AutoSize = True
        Me.ChkBChq6.Location = New System.Drawing.Point(248, 111)
        Me.ChkBChq6.Name = "ChkBChq6"
        Me.ChkBChq6.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq6.TabIndex = 22
        Me.ChkBChq6.UseVisualStyleBackColor = True
        '
        'ChkBPay6
        '
        Me.ChkBPay6.AutoSize = True
        Me.ChkBPay6.Location = New System.Drawing.Point(160, 111)
        Me.ChkBPay6.Name = "ChkBPay6"
        Me.ChkBPay6.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay6.TabIndex = 21
        Me.ChkBPay6.UseVisualStyleBackColor = True
        '
        'ChkSal5
        '
        Me.ChkSal5.AutoSize = True
        Me.ChkSal5.Location = New System.Drawing.Point(688, 80)
        Me.ChkSal5.Name = "ChkSal5"
        Me.ChkSal5.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal5.TabIndex = 17
        Me.ChkSal5.UseVisualStyleBackColor = True
        '
        'ChkPurc5
        '
        Me.ChkPurc5.AutoSize = True
        Me.ChkPurc5.Location = New System.Drawing.Point(600, 80)
        Me.ChkPurc5.Name = "ChkPurc5"
        Me.ChkPurc5.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc5.TabIndex = 16
        Me.ChkPurc5.UseVisualStyleBackColor = True
        '
        'ChkJV5
        '
        Me.ChkJV5.AutoSize = True
        Me.ChkJV5.Location = New System.Drawing.Point(512, 80)
        Me.ChkJV5.Name = "ChkJV5"
        Me.ChkJV5.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV5.TabIndex = 15
        Me.ChkJV5.UseVisualStyleBackColor = True
        '
        'ChkCRec5
        '
        Me.ChkCRec5.AutoSize = True
        Me.ChkCRec5.Location = New System.Drawing.Point(424, 80)
        Me.ChkCRec5.Name = "ChkCRec5"
        Me.ChkCRec5.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec5.TabIndex = 14
        Me.ChkCRec5.UseVisualStyleBackColor = True
        '
        'ChkCPay5
        '
        Me.ChkCPay5.AutoSize = True
        Me.ChkCPay5.Location = New System.Drawing.Point(336, 80)
        Me.ChkCPay5.Name = "ChkCPay5"
        Me.ChkCPay5.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay5.TabIndex = 13
        Me.ChkCPay5.UseVisualStyleBackColor = True
        '
        'ChkBChq5
        '
        Me.ChkBChq5.AutoSize = True
        Me.ChkBChq5.Location = New System.Drawing.Point(248, 80)
        Me.ChkBChq5.Name = "ChkBChq5"
        Me.ChkBChq5.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq5.TabIndex = 12
        Me.ChkBChq5.UseVisualStyleBackColor = True
        '
        'ChkBPay5
        '
        Me.ChkBPay5.AutoSize = True
        Me.ChkBPay5.Location = New System.Drawing.Point(160, 80)
        Me.ChkBPay5.Name = "ChkBPay5"
        Me.ChkBPay5.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay5.TabIndex = 11
        Me.ChkBPay5.UseVisualStyleBackColor = True
        '
        'ChkSal4
        '
        Me.ChkSal4.AutoSize = True
        Me.ChkSal4.Location = New System.Drawing.Point(688, 49)
        Me.ChkSal4.Name = "ChkSal4"
        Me.ChkSal4.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal4.TabIndex = 7
        Me.ChkSal4.UseVisualStyleBackColor = True
        '
        'ChkPurc4
        '
        Me.ChkPurc4.AutoSize = True
        Me.ChkPurc4.Location = New System.Drawing.Point(600, 49)
        Me.ChkPurc4.Name = "ChkPurc4"
        Me.ChkPurc4.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc4.TabIndex = 6
        Me.ChkPurc4.UseVisualStyleBackColor = True
        '
        'ChkJV4
        '
        Me.ChkJV4.AutoSize = True
        Me.ChkJV4.Location = New System.Drawing.Point(512, 49)
        Me.ChkJV4.Name = "ChkJV4"
        Me.ChkJV4.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV4.TabIndex = 5
        Me.ChkJV4.UseVisualStyleBackColor = True
        '
        'ChkCRec4
        '
        Me.ChkCRec4.AutoSize = True
        Me.ChkCRec4.Location = New System.Drawing.Point(424, 49)
        Me.ChkCRec4.Name = "ChkCRec4"
        Me.ChkCRec4.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec4.TabIndex = 4
        Me.ChkCRec4.UseVisualStyleBackColor = True
        '
        'ChkCPay4
        '
        Me.ChkCPay4.AutoSize = True
        Me.ChkCPay4.Location = New System.Drawing.Point(336, 49)
        Me.ChkCPay4.Name = "ChkCPay4"
        Me.ChkCPay4.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay4.TabIndex = 3
        Me.ChkCPay4.UseVisualStyleBackColor = True
        '
        'ChkBChq4
        '
        Me.ChkBChq4.AutoSize = True
        Me.ChkBChq4.Location = New System.Drawing.Point(248, 49)
        Me.ChkBChq4.Name = "ChkBChq4"
        Me.ChkBChq4.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq4.TabIndex = 2
        Me.ChkBChq4.UseVisualStyleBackColor = True
        '
        'ChkBPay4
        '
        Me.ChkBPay4.AutoSize = True
        Me.ChkBPay4.Location = New System.Drawing.Point(160, 49)
        Me.ChkBPay4.Name = "ChkBPay4"
        Me.ChkBPay4.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay4.TabIndex = 1
        Me.ChkBPay4.UseVisualStyleBackColor = True
        '
        'ChkSal3
        '
        Me.ChkSal3.AutoSize = True
        Me.ChkSal3.Location = New System.Drawing.Point(688, 388)
        Me.ChkSal3.Name = "ChkSal3"
        Me.ChkSal3.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal3.TabIndex = 117
        Me.ChkSal3.UseVisualStyleBackColor = True
        '
        'ChkPurc3
        '
        Me.ChkPurc3.AutoSize = True
        Me.ChkPurc3.Location = New System.Drawing.Point(600, 388)
        Me.ChkPurc3.Name = "ChkPurc3"
        Me.ChkPurc3.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc3.TabIndex = 116
        Me.ChkPurc3.UseVisualStyleBackColor = True
        '
        'ChkJV3
        '
        Me.ChkJV3.AutoSize = True
        Me.ChkJV3.Location = New System.Drawing.Point(512, 388)
        Me.ChkJV3.Name = "ChkJV3"
        Me.ChkJV3.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV3.TabIndex = 115
        Me.ChkJV3.UseVisualStyleBackColor = True
        '
        'ChkCRec3
        '
        Me.ChkCRec3.AutoSize = True
        Me.ChkCRec3.Location = New System.Drawing.Point(424, 388)
        Me.ChkCRec3.Name = "ChkCRec3"
        Me.ChkCRec3.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec3.TabIndex = 114
        Me.ChkCRec3.UseVisualStyleBackColor = True
        '
        'ChkCPay3
        '
        Me.ChkCPay3.AutoSize = True
        Me.ChkCPay3.Location = New System.Drawing.Point(336, 388)
        Me.ChkCPay3.Name = "ChkCPay3"
        Me.ChkCPay3.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay3.TabIndex = 113
        Me.ChkCPay3.UseVisualStyleBackColor = True
        '
        'ChkBChq3
        '
        Me.ChkBChq3.AutoSize = True
        Me.ChkBChq3.Location = New System.Drawing.Point(248, 388)
        Me.ChkBChq3.Name = "ChkBChq3"
        Me.ChkBChq3.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq3.TabIndex = 112
        Me.ChkBChq3.UseVisualStyleBackColor = True
        '
        'ChkBPay3
        '
        Me.ChkBPay3.AutoSize = True
        Me.ChkBPay3.Location = New System.Drawing.Point(160, 388)
        Me.ChkBPay3.Name = "ChkBPay3"
        Me.ChkBPay3.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay3.TabIndex = 111
        Me.ChkBPay3.UseVisualStyleBackColor = True
        '
        'ChkSal2
        '
        Me.ChkSal2.AutoSize = True
        Me.ChkSal2.Location = New System.Drawing.Point(688, 357)
        Me.ChkSal2.Name = "ChkSal2"
        Me.ChkSal2.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal2.TabIndex = 107
        Me.ChkSal2.UseVisualStyleBackColor = True
        '
        'ChkPurc2
        '
        Me.ChkPurc2.AutoSize = True
        Me.ChkPurc2.Location = New System.Drawing.Point(600, 357)
        Me.ChkPurc2.Name = "ChkPurc2"
        Me.ChkPurc2.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc2.TabIndex = 106
        Me.ChkPurc2.UseVisualStyleBackColor = True
        '
        'ChkJV2
        '
        Me.ChkJV2.AutoSize = True
        Me.ChkJV2.Location = New System.Drawing.Point(512, 357)
        Me.ChkJV2.Name = "ChkJV2"
        Me.ChkJV2.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV2.TabIndex = 105
        Me.ChkJV2.UseVisualStyleBackColor = True
        '
        'ChkCRec2
        '
        Me.ChkCRec2.AutoSize = True
        Me.ChkCRec2.Location = New System.Drawing.Point(424, 357)
        Me.ChkCRec2.Name = "ChkCRec2"
        Me.ChkCRec2.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec2.TabIndex = 104
        Me.ChkCRec2.UseVisualStyleBackColor = True
        '
        'ChkCPay2
        '
        Me.ChkCPay2.AutoSize = True
        Me.ChkCPay2.Location = New System.Drawing.Point(336, 357)
        Me.ChkCPay2.Name = "ChkCPay2"
        Me.ChkCPay2.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay2.TabIndex = 103
        Me.ChkCPay2.UseVisualStyleBackColor = True
        '
        'ChkBChq2
        '
        Me.ChkBChq2.AutoSize = True
        Me.ChkBChq2.Location = New System.Drawing.Point(248, 357)
        Me.ChkBChq2.Name = "ChkBChq2"
        Me.ChkBChq2.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq2.TabIndex = 102
        Me.ChkBChq2.UseVisualStyleBackColor = True
        '
        'ChkBPay2
        '
        Me.ChkBPay2.AutoSize = True
        Me.ChkBPay2.Location = New System.Drawing.Point(160, 357)
        Me.ChkBPay2.Name = "ChkBPay2"
        Me.ChkBPay2.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay2.TabIndex = 101
        Me.ChkBPay2.UseVisualStyleBackColor = True
        '
        'ChkSal1
        '
        Me.ChkSal1.AutoSize = True
        Me.ChkSal1.Location = New System.Drawing.Point(688, 326)
        Me.ChkSal1.Name = "ChkSal1"
        Me.ChkSal1.Size = New System.Drawing.Size(15, 14)
        Me.ChkSal1.TabIndex = 97
        Me.ChkSal1.UseVisualStyleBackColor = True
        '
        'ChkPurc1
        '
        Me.ChkPurc1.AutoSize = True
        Me.ChkPurc1.Location = New System.Drawing.Point(600, 326)
        Me.ChkPurc1.Name = "ChkPurc1"
        Me.ChkPurc1.Size = New System.Drawing.Size(15, 14)
        Me.ChkPurc1.TabIndex = 96
        Me.ChkPurc1.UseVisualStyleBackColor = True
        '
        'ChkJV1
        '
        Me.ChkJV1.AutoSize = True
        Me.ChkJV1.Location = New System.Drawing.Point(512, 326)
        Me.ChkJV1.Name = "ChkJV1"
        Me.ChkJV1.Size = New System.Drawing.Size(15, 14)
        Me.ChkJV1.TabIndex = 95
        Me.ChkJV1.UseVisualStyleBackColor = True
        '
        'ChkCRec1
        '
        Me.ChkCRec1.AutoSize = True
        Me.ChkCRec1.Location = New System.Drawing.Point(424, 326)
        Me.ChkCRec1.Name = "ChkCRec1"
        Me.ChkCRec1.Size = New System.Drawing.Size(15, 14)
        Me.ChkCRec1.TabIndex = 94
        Me.ChkCRec1.UseVisualStyleBackColor = True
        '
        'ChkCPay1
        '
        Me.ChkCPay1.AutoSize = True
        Me.ChkCPay1.Location = New System.Drawing.Point(336, 326)
        Me.ChkCPay1.Name = "ChkCPay1"
        Me.ChkCPay1.Size = New System.Drawing.Size(15, 14)
        Me.ChkCPay1.TabIndex = 93
        Me.ChkCPay1.UseVisualStyleBackColor = True
        '
        'ChkBChq1
        '
        Me.ChkBChq1.AutoSize = True
        Me.ChkBChq1.Location = New System.Drawing.Point(248, 326)
        Me.ChkBChq1.Name = "ChkBChq1"
        Me.ChkBChq1.Size = New System.Drawing.Size(15, 14)
        Me.ChkBChq1.TabIndex = 92
        Me.ChkBChq1.UseVisualStyleBackColor = True
        '
        'ChkBPay1
        '
        Me.ChkBPay1.AutoSize = True
        Me.ChkBPay1.Location = New System.Drawing.Point(160, 326)
        Me.ChkBPay1.Name = "ChkBPay1"
        Me.ChkBPay1.Size = New System.Drawing.Size(15, 14)
        Me.ChkBPay1.TabIndex = 91
        Me.ChkBPay1.UseVisualStyleBackColor = True
        '
        'Lblmon12
        '
        Me.Lblmon12.AutoSize = True
        Me.Lblmon12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon12.Location = New System.Drawing.Point(18, 294)
        Me.Lblmon12.Name = "Lblmon12"
        Me.Lblmon12.Size = New System.Drawing.Size(73, 16)
        Me.Lblmon12.TabIndex = 11
        Me.Lblmon12.Text = "December"
        '
        'Lblmon11
        '
        Me.Lblmon11.AutoSize = True
        Me.Lblmon11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon11.Location = New System.Drawing.Point(18, 263)
        Me.Lblmon11.Name = "Lblmon11"
        Me.Lblmon11.Size = New System.Drawing.Size(73, 16)
        Me.Lblmon11.TabIndex = 10
        Me.Lblmon11.Text = "November"
        '
        'Lblmon10
        '
        Me.Lblmon10.AutoSize = True
        Me.Lblmon10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon10.Location = New System.Drawing.Point(18, 232)
        Me.Lblmon10.Name = "Lblmon10"
        Me.Lblmon10.Size = New System.Drawing.Size(58, 16)
        Me.Lblmon10.TabIndex = 9
        Me.Lblmon10.Text = "October"
        '
        'Lblmon9
        '
        Me.Lblmon9.AutoSize = True
        Me.Lblmon9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon9.Location = New System.Drawing.Point(18, 201)
        Me.Lblmon9.Name = "Lblmon9"
        Me.Lblmon9.Size = New System.Drawing.Size(78, 16)
        Me.Lblmon9.TabIndex = 8
        Me.Lblmon9.Text = "September"
        '
        'Lblmon8
        '
        Me.Lblmon8.AutoSize = True
        Me.Lblmon8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon8.Location = New System.Drawing.Point(18, 170)
        Me.Lblmon8.Name = "Lblmon8"
        Me.Lblmon8.Size = New System.Drawing.Size(51, 16)
        Me.Lblmon8.TabIndex = 7
        Me.Lblmon8.Text = "August"
        '
        'Lblmon7
        '
        Me.Lblmon7.AutoSize = True
        Me.Lblmon7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon7.Location = New System.Drawing.Point(18, 139)
        Me.Lblmon7.Name = "Lblmon7"
        Me.Lblmon7.Size = New System.Drawing.Size(34, 16)
        Me.Lblmon7.TabIndex = 6
        Me.Lblmon7.Text = "July"
        '
        'Lblmon6
        '
        Me.Lblmon6.AutoSize = True
        Me.Lblmon6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon6.Location = New System.Drawing.Point(18, 108)
        Me.Lblmon6.Name = "Lblmon6"
        Me.Lblmon6.Size = New System.Drawing.Size(39, 16)
        Me.Lblmon6.TabIndex = 5
        Me.Lblmon6.Text = "June"
        '
        'Lblmon5
        '
        Me.Lblmon5.AutoSize = True
        Me.Lblmon5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon5.Location = New System.Drawing.Point(18, 77)
        Me.Lblmon5.Name = "Lblmon5"
        Me.Lblmon5.Size = New System.Drawing.Size(34, 16)
        Me.Lblmon5.TabIndex = 4
        Me.Lblmon5.Text = "May"
        '
        'Lblmon4
        '
        Me.Lblmon4.AutoSize = True
        Me.Lblmon4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon4.Location = New System.Drawing.Point(18, 46)
        Me.Lblmon4.Name = "Lblmon4"
        Me.Lblmon4.Size = New System.Drawing.Size(38, 16)
        Me.Lblmon4.TabIndex = 3
        Me.Lblmon4.Text = "April"
        '
        'Lblmon3
        '
        Me.Lblmon3.AutoSize = True
        Me.Lblmon3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon3.Location = New System.Drawing.Point(18, 385)
        Me.Lblmon3.Name = "Lblmon3"
        Me.Lblmon3.Size = New System.Drawing.Size(47, 16)
        Me.Lblmon3.TabIndex = 2
        Me.Lblmon3.Text = "March"
        '
        'Lblmon2
        '
        Me.Lblmon2.AutoSize = True
        Me.Lblmon2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon2.Location = New System.Drawing.Point(18, 354)
        Me.Lblmon2.Name = "Lblmon2"
        Me.Lblmon2.Size = New System.Drawing.Size(65, 16)
        Me.Lblmon2.TabIndex = 1
        Me.Lblmon2.Text = "February"
        '
        'Lblmon1
        '
        Me.Lblmon1.AutoSize = True
        Me.Lblmon1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lblmon1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmon1.Location = New System.Drawing.Point(18, 323)
        Me.Lblmon1.Name = "Lblmon1"
        Me.Lblmon1.Size = New System.Drawing.Size(59, 16)
        Me.Lblmon1.TabIndex = 0
        Me.Lblmon1.Text = "January"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(-2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 37)
        Me.Label1.TabIndex = 292
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, -2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 487)
        Me.Label2.TabIndex = 293
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(767, 2)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(27, 29)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.onFocus
        Me.BtnBack.TabIndex = 202
        Me.BtnBack.Text = "X"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 34)
        Me.Label4.TabIndex = 291
        Me.Label4.Text = "SECURE YOUR DATA ENTRY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPswd
        '
        Me.PnlPswd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPswd.Controls.Add(Me.BtnPassBack)
        Me.PnlPswd.Controls.Add(Me.BtnProceed)
        Me.PnlPswd.Controls.Add(Me.TxtPass)
        Me.PnlPswd.Controls.Add(Me.Label6)
        Me.PnlPswd.Location = New System.Drawing.Point(162, 225)
        Me.PnlPswd.Name = "PnlPswd"
        Me.PnlPswd.Size = New System.Drawing.Size(477, 67)
        Me.PnlPswd.TabIndex = 332
        '
        'BtnPassBack
        '
        Me.BtnPassBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPassBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnPassBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPassBack.ForeColor = System.Drawing.Color.DimGray
        Me.BtnPassBack.Location = New System.Drawing.Point(9, 9)
        Me.BtnPassBack.Name = "BtnPassBack"
        Me.BtnPassBack.Size = New System.Drawing.Size(52, 46)
        Me.BtnPassBack.TabIndex = 389
        Me.BtnPassBack.Text = "ESC." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnPassBack.UseVisualStyleBackColor = False
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.ForeColor = System.Drawing.Color.DimGray
        Me.BtnProceed.Location = New System.Drawing.Point(398, 8)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(67, 46)
        Me.BtnProceed.TabIndex = 1
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'TxtPass
        '
        Me.TxtPass.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPass.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPass.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPass.AllowHelp = False
        Me.TxtPass.AllowsNegative = False
        Me.TxtPass.AllowsSpaces = True
        Me.TxtPass.AllowType = True
        Me.TxtPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPass.CharCase = False
        Me.TxtPass.conStr = Nothing
        Me.TxtPass.DecimalsPlaces = CType(0, Short)
        Me.TxtPass.EnableHelpButton = False
        Me.TxtPass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPass.ForeColor = System.Drawing.Color.Black
        Me.TxtPass.HasParentCntrl = True
        Me.TxtPass.HelpFieldName = ""
        Me.TxtPass.HelpImage = Nothing
        Me.TxtPass.HelpKeyField = ""
        Me.TxtPass.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPass.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPass.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPass.Location = New System.Drawing.Point(138, 31)
        Me.TxtPass.MaxLength = 10
        Me.TxtPass.MaxValue = 25.0R
        Me.TxtPass.MinValue = 0R
        Me.TxtPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericCaractersOnly
        Me.TxtPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumericCaractersOnly
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.OpenHelpUp = False
        Me.TxtPass.PinCode = False
        Me.TxtPass.Size = New System.Drawing.Size(137, 22)
        Me.TxtPass.TabIndex = 0
        Me.TxtPass.TableName = ""
        Me.TxtPass.UseSystemPasswordChar = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(138, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(203, 13)
        Me.Label6.TabIndex = 387
        Me.Label6.Text = "ENTER ADMINISTRATOR PASSWORD"
        '
        'chkLedgerAcMaster
        '
        Me.chkLedgerAcMaster.AutoSize = True
        Me.chkLedgerAcMaster.Location = New System.Drawing.Point(287, 439)
        Me.chkLedgerAcMaster.Name = "chkLedgerAcMaster"
        Me.chkLedgerAcMaster.Size = New System.Drawing.Size(137, 17)
        Me.chkLedgerAcMaster.TabIndex = 296
        Me.chkLedgerAcMaster.Text = "Ledger Account Master"
        Me.chkLedgerAcMaster.UseVisualStyleBackColor = True
        '
        'FrmLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlStup)
        Me.Controls.Add(Me.PnlPswd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmLock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmLock"
        Me.PnlStup.ResumeLayout(False)
        Me.PnlStup.PerformLayout()
        Me.PnlPswd.ResumeLayout(False)
        Me.PnlPswd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
