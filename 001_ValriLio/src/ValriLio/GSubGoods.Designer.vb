Namespace ValriLio
Partial Class GSubGoods
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.LblTotCBal = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RdAll = New System.Windows.Forms.RadioButton()
        Me.RdServ = New System.Windows.Forms.RadioButton()
        Me.RdGoods = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RdQVAll = New System.Windows.Forms.RadioButton()
        Me.RdValue = New System.Windows.Forms.RadioButton()
        Me.RdQty = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CboGSTRate = New System.Windows.Forms.ComboBox()
        Me.ChkCSl = New System.Windows.Forms.CheckBox()
        Me.ChkCPs = New System.Windows.Forms.CheckBox()
        Me.ChkCOp = New System.Windows.Forms.CheckBox()
        Me.ChkCCl = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RdGAll = New System.Windows.Forms.RadioButton()
        Me.RdGSel = New System.Windows.Forms.RadioButton()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnMUpdtPrice = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Btnrefresh = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURBALQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPURRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURBALVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURSALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURSAVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOPBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOPRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCUROPVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPURCHASE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPRET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWOUT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHOUT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPROD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCONS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOTIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOTOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ1CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ2CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ3CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ4CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ5CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ6CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ7CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ8CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ9CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ10CL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ1OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ2OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ3OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ4OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ5OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ6OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ7OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ8OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ9OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ10OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ1P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ2P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ3P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ4P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ5P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ6P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ7P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ8P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ9P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ10P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ1S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ1OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ2OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ3OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ4OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ5OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ6OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ7OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ8OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ9OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ10OI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ1OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ2OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ3OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ4OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ5OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ6OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ7OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ8OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ9OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ10OO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ2S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ3S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ4S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ5S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ6S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ7S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ8S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ9S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQ10S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.PnlEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.BtnGarmOI = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGarmOO = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGarmSR = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGarmPR = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGarmCN = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGarmPD = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnGarmCL = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGarmOP = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnGarmS = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtOtherIn = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnGarmP = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtOtherOut = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtCons = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtProd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtCHin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtCHout = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtJobWkin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtJobWkOut = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblGType = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtBalance = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtOPVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPURCHVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSALEVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblOPBAL = New System.Windows.Forms.Label()
        Me.TxtOPBAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOPRATE = New System.Windows.Forms.Label()
        Me.TxtOPRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPURCHASE = New System.Windows.Forms.Label()
        Me.TxtPURCHASE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblSALE = New System.Windows.Forms.Label()
        Me.TxtSALE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCURSALE = New System.Windows.Forms.Label()
        Me.TxtCURSALE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPRET = New System.Windows.Forms.Label()
        Me.TxtPRET = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblSRET = New System.Windows.Forms.Label()
        Me.TxtSRET = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPURRATE = New System.Windows.Forms.Label()
        Me.TxtPURRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlGarm = New System.Windows.Forms.Panel()
        Me.btnBackGarm = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtQ10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGQ10 = New System.Windows.Forms.Label()
        Me.LblGQ9 = New System.Windows.Forms.Label()
        Me.LblGQ8 = New System.Windows.Forms.Label()
        Me.LblGQ7 = New System.Windows.Forms.Label()
        Me.LblGQ6 = New System.Windows.Forms.Label()
        Me.LblGQ5 = New System.Windows.Forms.Label()
        Me.LblGQ4 = New System.Windows.Forms.Label()
        Me.LblGQ3 = New System.Windows.Forms.Label()
        Me.LblGQ2 = New System.Windows.Forms.Label()
        Me.LblGQ1 = New System.Windows.Forms.Label()
        Me.LblSTitle = New System.Windows.Forms.Label()
        Me.PnlPurcPrice = New System.Windows.Forms.Panel()
        Me.BtnBackUPrice = New System.Windows.Forms.Button()
        Me.BtnUpdtPrice = New System.Windows.Forms.Button()
        Me.RdMaster = New System.Windows.Forms.RadioButton()
        Me.RdLatest = New System.Windows.Forms.RadioButton()
        Me.RdHighest = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RdLowest = New System.Windows.Forms.RadioButton()
        Me.RdAverage = New System.Windows.Forms.RadioButton()
        Me.PnlGrid.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGarm.SuspendLayout()
        Me.PnlPurcPrice.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 31)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "GOODS/ITEMS MASTER FOR CURRENT COMPANY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.LblTotCBal)
        Me.PnlGrid.Controls.Add(Me.Label29)
        Me.PnlGrid.Controls.Add(Me.Panel5)
        Me.PnlGrid.Controls.Add(Me.Panel6)
        Me.PnlGrid.Controls.Add(Me.Label27)
        Me.PnlGrid.Controls.Add(Me.CboGSTRate)
        Me.PnlGrid.Controls.Add(Me.ChkCSl)
        Me.PnlGrid.Controls.Add(Me.ChkCPs)
        Me.PnlGrid.Controls.Add(Me.ChkCOp)
        Me.PnlGrid.Controls.Add(Me.ChkCCl)
        Me.PnlGrid.Controls.Add(Me.Panel7)
        Me.PnlGrid.Controls.Add(Me.BtnMUpdtPrice)
        Me.PnlGrid.Controls.Add(Me.CheckBox1)
        Me.PnlGrid.Controls.Add(Me.Btnrefresh)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnRem)
        Me.PnlGrid.Controls.Add(Me.BtnQry)
        Me.PnlGrid.Controls.Add(Me.BtnPrnt)
        Me.PnlGrid.Controls.Add(Me.BtnExit)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SMDB
        Me.PnlGrid.DbTableName = "GSubGoods"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(1, 34)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(796, 482)
        Me.PnlGrid.TabIndex = 97
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(677, 439)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(619, 439)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'LblTotCBal
        '
        Me.LblTotCBal.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTotCBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotCBal.Location = New System.Drawing.Point(226, 461)
        Me.LblTotCBal.Name = "LblTotCBal"
        Me.LblTotCBal.Size = New System.Drawing.Size(91, 15)
        Me.LblTotCBal.TabIndex = 466
        Me.LblTotCBal.Text = "0"
        Me.LblTotCBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(231, 443)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 15)
        Me.Label29.TabIndex = 465
        Me.Label29.Text = "Total Balance"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RdAll)
        Me.Panel5.Controls.Add(Me.RdServ)
        Me.Panel5.Controls.Add(Me.RdGoods)
        Me.Panel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(564, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(76, 57)
        Me.Panel5.TabIndex = 459
        '
        'RdAll
        '
        Me.RdAll.AutoSize = True
        Me.RdAll.Checked = True
        Me.RdAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAll.Location = New System.Drawing.Point(9, 2)
        Me.RdAll.Name = "RdAll"
        Me.RdAll.Size = New System.Drawing.Size(47, 18)
        Me.RdAll.TabIndex = 354
        Me.RdAll.TabStop = True
        Me.RdAll.Text = "Both"
        Me.RdAll.UseVisualStyleBackColor = True
        '
        'RdServ
        '
        Me.RdServ.AutoSize = True
        Me.RdServ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServ.Location = New System.Drawing.Point(9, 38)
        Me.RdServ.Name = "RdServ"
        Me.RdServ.Size = New System.Drawing.Size(62, 18)
        Me.RdServ.TabIndex = 353
        Me.RdServ.Text = "Service"
        Me.RdServ.UseVisualStyleBackColor = True
        '
        'RdGoods
        '
        Me.RdGoods.AutoSize = True
        Me.RdGoods.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGoods.Location = New System.Drawing.Point(9, 20)
        Me.RdGoods.Name = "RdGoods"
        Me.RdGoods.Size = New System.Drawing.Size(57, 18)
        Me.RdGoods.TabIndex = 352
        Me.RdGoods.Text = "Goods"
        Me.RdGoods.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RdQVAll)
        Me.Panel6.Controls.Add(Me.RdValue)
        Me.Panel6.Controls.Add(Me.RdQty)
        Me.Panel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(474, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(85, 57)
        Me.Panel6.TabIndex = 458
        '
        'RdQVAll
        '
        Me.RdQVAll.AutoSize = True
        Me.RdQVAll.Checked = True
        Me.RdQVAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQVAll.Location = New System.Drawing.Point(10, 2)
        Me.RdQVAll.Name = "RdQVAll"
        Me.RdQVAll.Size = New System.Drawing.Size(47, 18)
        Me.RdQVAll.TabIndex = 458
        Me.RdQVAll.TabStop = True
        Me.RdQVAll.Text = "Both"
        Me.RdQVAll.UseVisualStyleBackColor = True
        '
        'RdValue
        '
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(10, 38)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(52, 18)
        Me.RdValue.TabIndex = 457
        Me.RdValue.Text = "Value"
        Me.RdValue.UseVisualStyleBackColor = True
        '
        'RdQty
        '
        Me.RdQty.AutoSize = True
        Me.RdQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQty.Location = New System.Drawing.Point(10, 20)
        Me.RdQty.Name = "RdQty"
        Me.RdQty.Size = New System.Drawing.Size(65, 18)
        Me.RdQty.TabIndex = 456
        Me.RdQty.Text = "Quantity"
        Me.RdQty.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(405, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 14)
        Me.Label27.TabIndex = 464
        Me.Label27.Text = "GST Rate"
        '
        'CboGSTRate
        '
        Me.CboGSTRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGSTRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGSTRate.FormattingEnabled = True
        Me.CboGSTRate.Items.AddRange(New Object() {"All", "0", "0.1", "0.25", "3", "5", "12", "18", "28"})
        Me.CboGSTRate.Location = New System.Drawing.Point(408, 29)
        Me.CboGSTRate.Name = "CboGSTRate"
        Me.CboGSTRate.Size = New System.Drawing.Size(57, 22)
        Me.CboGSTRate.TabIndex = 457
        '
        'ChkCSl
        '
        Me.ChkCSl.AutoSize = True
        Me.ChkCSl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCSl.Location = New System.Drawing.Point(648, 43)
        Me.ChkCSl.Name = "ChkCSl"
        Me.ChkCSl.Size = New System.Drawing.Size(47, 18)
        Me.ChkCSl.TabIndex = 462
        Me.ChkCSl.Text = "Sale"
        Me.ChkCSl.UseVisualStyleBackColor = True
        '
        'ChkCPs
        '
        Me.ChkCPs.AutoSize = True
        Me.ChkCPs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCPs.Location = New System.Drawing.Point(648, 24)
        Me.ChkCPs.Name = "ChkCPs"
        Me.ChkCPs.Size = New System.Drawing.Size(72, 18)
        Me.ChkCPs.TabIndex = 461
        Me.ChkCPs.Text = "Purchase"
        Me.ChkCPs.UseVisualStyleBackColor = True
        '
        'ChkCOp
        '
        Me.ChkCOp.AutoSize = True
        Me.ChkCOp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCOp.Location = New System.Drawing.Point(648, 6)
        Me.ChkCOp.Name = "ChkCOp"
        Me.ChkCOp.Size = New System.Drawing.Size(66, 18)
        Me.ChkCOp.TabIndex = 460
        Me.ChkCOp.Text = "Opening"
        Me.ChkCOp.UseVisualStyleBackColor = True
        '
        'ChkCCl
        '
        Me.ChkCCl.AutoSize = True
        Me.ChkCCl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCCl.Location = New System.Drawing.Point(726, 8)
        Me.ChkCCl.Name = "ChkCCl"
        Me.ChkCCl.Size = New System.Drawing.Size(61, 18)
        Me.ChkCCl.TabIndex = 463
        Me.ChkCCl.Text = "Closing"
        Me.ChkCCl.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.RdGAll)
        Me.Panel7.Controls.Add(Me.RdGSel)
        Me.Panel7.Controls.Add(Me.TxtGroup)
        Me.Panel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(6, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(379, 47)
        Me.Panel7.TabIndex = 456
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(79, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 14)
        Me.Label17.TabIndex = 465
        Me.Label17.Text = "Goods group"
        '
        'RdGAll
        '
        Me.RdGAll.AutoSize = True
        Me.RdGAll.Checked = True
        Me.RdGAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGAll.Location = New System.Drawing.Point(8, 2)
        Me.RdGAll.Name = "RdGAll"
        Me.RdGAll.Size = New System.Drawing.Size(37, 18)
        Me.RdGAll.TabIndex = 1
        Me.RdGAll.TabStop = True
        Me.RdGAll.Text = "All"
        Me.RdGAll.UseVisualStyleBackColor = True
        '
        'RdGSel
        '
        Me.RdGSel.AutoSize = True
        Me.RdGSel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGSel.Location = New System.Drawing.Point(8, 24)
        Me.RdGSel.Name = "RdGSel"
        Me.RdGSel.Size = New System.Drawing.Size(67, 18)
        Me.RdGSel.TabIndex = 2
        Me.RdGSel.Text = "Selected"
        Me.RdGSel.UseVisualStyleBackColor = True
        '
        'TxtGroup
        '
        Me.TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.AllowHelp = False
        Me.TxtGroup.AllowsNegative = False
        Me.TxtGroup.AllowsSpaces = True
        Me.TxtGroup.AllowType = False
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtGroup.BackColor = System.Drawing.Color.White
        Me.TxtGroup.BlankRowAdd = True
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.ChkAll = Nothing
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DbCondition = ""
        Me.TxtGroup.DbFieldNames = New String() {"GNAME", "GCODE", "GSTRATE", "SRNO"}
        Me.TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtGroup.DbGridHeadText = New String() {"Group Name", "Group Code", "GST Rate", "Srno"}
        Me.TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroup.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SMDB
        Me.TxtGroup.DbTableName = "GGROUP"
        Me.TxtGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtGroup.Enabled = False
        Me.TxtGroup.EnableHelpButton = False
        Me.TxtGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtGroup.GrdHlp = Nothing
        Me.TxtGroup.GridAllowSorted = True
        Me.TxtGroup.HasParentCntrl = True
        Me.TxtGroup.HelpFieldName = ""
        Me.TxtGroup.HelpImage = Nothing
        Me.TxtGroup.HelpKeyField = ""
        Me.TxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.Location = New System.Drawing.Point(79, 23)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0.0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gen
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = False
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(274, 21)
        Me.TxtGroup.TabIndex = 3
        Me.TxtGroup.TableName = ""
        Me.TxtGroup.TxtSearch = Nothing
        '
        'BtnMUpdtPrice
        '
        Me.BtnMUpdtPrice.BackColor = System.Drawing.Color.SeaShell
        Me.BtnMUpdtPrice.Location = New System.Drawing.Point(320, 439)
        Me.BtnMUpdtPrice.Name = "BtnMUpdtPrice"
        Me.BtnMUpdtPrice.Size = New System.Drawing.Size(115, 40)
        Me.BtnMUpdtPrice.TabIndex = 279
        Me.BtnMUpdtPrice.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Update Inward Price"
        Me.BtnMUpdtPrice.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(10, 463)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(70, 18)
        Me.CheckBox1.TabIndex = 278
        Me.CheckBox1.Text = "Select All"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Btnrefresh
        '
        Me.Btnrefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnrefresh.Location = New System.Drawing.Point(154, 439)
        Me.Btnrefresh.Name = "Btnrefresh"
        Me.Btnrefresh.Size = New System.Drawing.Size(55, 40)
        Me.Btnrefresh.TabIndex = 11
        Me.Btnrefresh.Text = "Refresh Goods"
        Me.Btnrefresh.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeight = 50
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgGNAME, Me.DgGSTRATE, Me.DgCURBALQTY, Me.DgGTYPESTR, Me.DgPURRATE, Me.DgCURBALVAL, Me.DgCURSALE, Me.DgCURSAVAL, Me.DgOPBAL, Me.DgOPRATE, Me.DgCUROPVAL, Me.DgPURCHASE, Me.DgSALE, Me.DgPRET, Me.DgSRET, Me.DgJWIN, Me.DgJWOUT, Me.DgCHIN, Me.DgCHOUT, Me.DgPROD, Me.DgCONS, Me.DgOTIn, Me.DgOTOut, Me.DgREMARK, Me.DgGCODE, Me.DgSRNO, Me.DgQ1CL, Me.DgQ2CL, Me.DgQ3CL, Me.DgQ4CL, Me.DgQ5CL, Me.DgQ6CL, Me.DgQ7CL, Me.DgQ8CL, Me.DgQ9CL, Me.DgQ10CL, Me.DgQ1OP, Me.DgQ2OP, Me.DgQ3OP, Me.DgQ4OP, Me.DgQ5OP, Me.DgQ6OP, Me.DgQ7OP, Me.DgQ8OP, Me.DgQ9OP, Me.DgQ10OP, Me.DgQ1P, Me.DgQ2P, Me.DgQ3P, Me.DgQ4P, Me.DgQ5P, Me.DgQ6P, Me.DgQ7P, Me.DgQ8P, Me.DgQ9P, Me.DgQ10P, Me.DgQ1S, Me.DgQ1OI, Me.DgQ2OI, Me.DgQ3OI, Me.DgQ4OI, Me.DgQ5OI, Me.DgQ6OI, Me.DgQ7OI, Me.DgQ8OI, Me.DgQ9OI, Me.DgQ10OI, Me.DgQ1OO, Me.DgQ2OO, Me.DgQ3OO, Me.DgQ4OO, Me.DgQ5OO, Me.DgQ6OO, Me.DgQ7OO, Me.DgQ8OO, Me.DgQ9OO, Me.DgQ10OO, Me.DgQ2S, Me.DgQ3S, Me.DgQ4S, Me.DgQ5S, Me.DgQ6S, Me.DgQ7S, Me.DgQ8S, Me.DgQ9S, Me.DgQ10S})
        Me.DGrdLst.Location = New System.Drawing.Point(3, 63)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(791, 373)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "S"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGNAME.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 250
        '
        'DgGSTRATE
        '
        Me.DgGSTRATE.DataPropertyName = "GSTRATE"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRATE.DefaultCellStyle = DataGridViewCellStyle35
        Me.DgGSTRATE.HeaderText = "GST @"
        Me.DgGSTRATE.Name = "DgGSTRATE"
        Me.DgGSTRATE.ReadOnly = True
        Me.DgGSTRATE.Width = 50
        '
        'DgCURBALQTY
        '
        Me.DgCURBALQTY.DataPropertyName = "CURBALQTY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURBALQTY.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgCURBALQTY.HeaderText = "Current Balance (Quantity)"
        Me.DgCURBALQTY.Name = "DgCURBALQTY"
        Me.DgCURBALQTY.ReadOnly = True
        '
        'DgGTYPESTR
        '
        Me.DgGTYPESTR.DataPropertyName = "GTYPESTR"
        Me.DgGTYPESTR.HeaderText = "Type"
        Me.DgGTYPESTR.Name = "DgGTYPESTR"
        Me.DgGTYPESTR.ReadOnly = True
        '
        'DgPURRATE
        '
        Me.DgPURRATE.DataPropertyName = "PURRATE"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPURRATE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgPURRATE.HeaderText = "Purchase Price"
        Me.DgPURRATE.Name = "DgPURRATE"
        Me.DgPURRATE.ReadOnly = True
        '
        'DgCURBALVAL
        '
        Me.DgCURBALVAL.DataPropertyName = "CURBALVAL"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURBALVAL.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgCURBALVAL.HeaderText = "Current Balance (Amount)"
        Me.DgCURBALVAL.Name = "DgCURBALVAL"
        Me.DgCURBALVAL.ReadOnly = True
        '
        'DgCURSALE
        '
        Me.DgCURSALE.DataPropertyName = "CURSALE"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURSALE.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgCURSALE.HeaderText = "Selling Price"
        Me.DgCURSALE.Name = "DgCURSALE"
        Me.DgCURSALE.ReadOnly = True
        '
        'DgCURSAVAL
        '
        Me.DgCURSAVAL.DataPropertyName = "CURSAVAL"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURSAVAL.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgCURSAVAL.HeaderText = "Total Selling Value"
        Me.DgCURSAVAL.Name = "DgCURSAVAL"
        Me.DgCURSAVAL.ReadOnly = True
        '
        'DgOPBAL
        '
        Me.DgOPBAL.DataPropertyName = "OPBAL"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOPBAL.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgOPBAL.HeaderText = "Opening Balance"
        Me.DgOPBAL.Name = "DgOPBAL"
        Me.DgOPBAL.ReadOnly = True
        '
        'DgOPRATE
        '
        Me.DgOPRATE.DataPropertyName = "OPRATE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOPRATE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgOPRATE.HeaderText = "Opening Rate"
        Me.DgOPRATE.Name = "DgOPRATE"
        Me.DgOPRATE.ReadOnly = True
        '
        'DgCUROPVAL
        '
        Me.DgCUROPVAL.DataPropertyName = "CUROPVAL"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCUROPVAL.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCUROPVAL.HeaderText = "Opening Amount"
        Me.DgCUROPVAL.Name = "DgCUROPVAL"
        Me.DgCUROPVAL.ReadOnly = True
        '
        'DgPURCHASE
        '
        Me.DgPURCHASE.DataPropertyName = "PURCHASE"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPURCHASE.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgPURCHASE.HeaderText = "Year Purchase"
        Me.DgPURCHASE.Name = "DgPURCHASE"
        Me.DgPURCHASE.ReadOnly = True
        '
        'DgSALE
        '
        Me.DgSALE.DataPropertyName = "SALE"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSALE.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgSALE.HeaderText = "Year Sale"
        Me.DgSALE.Name = "DgSALE"
        Me.DgSALE.ReadOnly = True
        '
        'DgPRET
        '
        Me.DgPRET.DataPropertyName = "PRET"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPRET.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgPRET.HeaderText = "Purchase Return"
        Me.DgPRET.Name = "DgPRET"
        Me.DgPRET.ReadOnly = True
        '
        'DgSRET
        '
        Me.DgSRET.DataPropertyName = "SRET"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRET.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgSRET.HeaderText = "Sales Return"
        Me.DgSRET.Name = "DgSRET"
        Me.DgSRET.ReadOnly = True
        '
        'DgJWIN
        '
        Me.DgJWIN.DataPropertyName = "JWIN"
        Me.DgJWIN.HeaderText = "Job Inward"
        Me.DgJWIN.Name = "DgJWIN"
        Me.DgJWIN.ReadOnly = True
        '
        'DgJWOUT
        '
        Me.DgJWOUT.DataPropertyName = "JWOUT"
        Me.DgJWOUT.HeaderText = "Job Outward"
        Me.DgJWOUT.Name = "DgJWOUT"
        Me.DgJWOUT.ReadOnly = True
        '
        'DgCHIN
        '
        Me.DgCHIN.DataPropertyName = "CHIN"
        Me.DgCHIN.HeaderText = "Challan IN"
        Me.DgCHIN.Name = "DgCHIN"
        Me.DgCHIN.ReadOnly = True
        '
        'DgCHOUT
        '
        Me.DgCHOUT.DataPropertyName = "CHOUT"
        Me.DgCHOUT.HeaderText = "Challan Outward"
        Me.DgCHOUT.Name = "DgCHOUT"
        Me.DgCHOUT.ReadOnly = True
        '
        'DgPROD
        '
        Me.DgPROD.DataPropertyName = "PROD"
        Me.DgPROD.HeaderText = "Production"
        Me.DgPROD.Name = "DgPROD"
        Me.DgPROD.ReadOnly = True
        '
        'DgCONS
        '
        Me.DgCONS.DataPropertyName = "CONS"
        Me.DgCONS.HeaderText = "Consumption"
        Me.DgCONS.Name = "DgCONS"
        Me.DgCONS.ReadOnly = True
        '
        'DgOTIn
        '
        Me.DgOTIn.DataPropertyName = "OTIN"
        Me.DgOTIn.HeaderText = "Other-In"
        Me.DgOTIn.Name = "DgOTIn"
        Me.DgOTIn.ReadOnly = True
        '
        'DgOTOut
        '
        Me.DgOTOut.DataPropertyName = "OTOUT"
        Me.DgOTOut.HeaderText = "Other-Out"
        Me.DgOTOut.Name = "DgOTOut"
        Me.DgOTOut.ReadOnly = True
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgGCODE
        '
        Me.DgGCODE.DataPropertyName = "GCODE"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGCODE.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgGCODE.HeaderText = "Goods Code"
        Me.DgGCODE.Name = "DgGCODE"
        Me.DgGCODE.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle32
        Me.DgSRNO.HeaderText = "Srno"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'DgQ1CL
        '
        Me.DgQ1CL.DataPropertyName = "GQ1CL"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ1CL.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgQ1CL.HeaderText = "CL Q1"
        Me.DgQ1CL.Name = "DgQ1CL"
        Me.DgQ1CL.ReadOnly = True
        Me.DgQ1CL.Width = 50
        '
        'DgQ2CL
        '
        Me.DgQ2CL.DataPropertyName = "GQ2CL"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ2CL.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgQ2CL.HeaderText = "CL Q2"
        Me.DgQ2CL.Name = "DgQ2CL"
        Me.DgQ2CL.ReadOnly = True
        Me.DgQ2CL.Width = 50
        '
        'DgQ3CL
        '
        Me.DgQ3CL.DataPropertyName = "GQ3CL"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ3CL.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgQ3CL.HeaderText = "CL Q3"
        Me.DgQ3CL.Name = "DgQ3CL"
        Me.DgQ3CL.ReadOnly = True
        Me.DgQ3CL.Width = 50
        '
        'DgQ4CL
        '
        Me.DgQ4CL.DataPropertyName = "GQ4CL"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ4CL.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgQ4CL.HeaderText = "CL Q4"
        Me.DgQ4CL.Name = "DgQ4CL"
        Me.DgQ4CL.ReadOnly = True
        Me.DgQ4CL.Width = 50
        '
        'DgQ5CL
        '
        Me.DgQ5CL.DataPropertyName = "GQ5CL"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ5CL.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgQ5CL.HeaderText = "CL Q5"
        Me.DgQ5CL.Name = "DgQ5CL"
        Me.DgQ5CL.ReadOnly = True
        Me.DgQ5CL.Width = 50
        '
        'DgQ6CL
        '
        Me.DgQ6CL.DataPropertyName = "GQ6CL"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ6CL.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgQ6CL.FillWeight = 50.0!
        Me.DgQ6CL.HeaderText = "CL Q6"
        Me.DgQ6CL.Name = "DgQ6CL"
        Me.DgQ6CL.ReadOnly = True
        Me.DgQ6CL.Width = 50
        '
        'DgQ7CL
        '
        Me.DgQ7CL.DataPropertyName = "GQ7CL"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ7CL.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgQ7CL.HeaderText = "CL Q7"
        Me.DgQ7CL.Name = "DgQ7CL"
        Me.DgQ7CL.ReadOnly = True
        Me.DgQ7CL.Width = 50
        '
        'DgQ8CL
        '
        Me.DgQ8CL.DataPropertyName = "GQ8CL"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ8CL.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgQ8CL.HeaderText = "CL Q8"
        Me.DgQ8CL.Name = "DgQ8CL"
        Me.DgQ8CL.ReadOnly = True
        Me.DgQ8CL.Width = 50
        '
        'DgQ9CL
        '
        Me.DgQ9CL.DataPropertyName = "GQ9CL"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ9CL.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgQ9CL.HeaderText = "CL Q9"
        Me.DgQ9CL.Name = "DgQ9CL"
        Me.DgQ9CL.ReadOnly = True
        Me.DgQ9CL.Width = 50
        '
        'DgQ10CL
        '
        Me.DgQ10CL.DataPropertyName = "GQ10CL"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ10CL.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgQ10CL.HeaderText = "CL Q10"
        Me.DgQ10CL.Name = "DgQ10CL"
        Me.DgQ10CL.ReadOnly = True
        Me.DgQ10CL.Width = 50
        '
        'DgQ1OP
        '
        Me.DgQ1OP.DataPropertyName = "GQ1OP"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ1OP.DefaultCellStyle = DataGridViewCellStyle24
        Me.DgQ1OP.HeaderText = "OP Q1"
        Me.DgQ1OP.Name = "DgQ1OP"
        Me.DgQ1OP.ReadOnly = True
        Me.DgQ1OP.Width = 50
        '
        'DgQ2OP
        '
        Me.DgQ2OP.DataPropertyName = "GQ2OP"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ2OP.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgQ2OP.HeaderText = "OP Q2"
        Me.DgQ2OP.Name = "DgQ2OP"
        Me.DgQ2OP.ReadOnly = True
        Me.DgQ2OP.Width = 50
        '
        'DgQ3OP
        '
        Me.DgQ3OP.DataPropertyName = "GQ3OP"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ3OP.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgQ3OP.HeaderText = "OP Q3"
        Me.DgQ3OP.Name = "DgQ3OP"
        Me.DgQ3OP.ReadOnly = True
        Me.DgQ3OP.Width = 50
        '
        'DgQ4OP
        '
        Me.DgQ4OP.DataPropertyName = "GQ4OP"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ4OP.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgQ4OP.HeaderText = "OP Q4"
        Me.DgQ4OP.Name = "DgQ4OP"
        Me.DgQ4OP.ReadOnly = True
        Me.DgQ4OP.Width = 50
        '
        'DgQ5OP
        '
        Me.DgQ5OP.DataPropertyName = "GQ5OP"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ5OP.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgQ5OP.HeaderText = "OP Q5"
        Me.DgQ5OP.Name = "DgQ5OP"
        Me.DgQ5OP.ReadOnly = True
        Me.DgQ5OP.Width = 50
        '
        'DgQ6OP
        '
        Me.DgQ6OP.DataPropertyName = "GQ6OP"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ6OP.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgQ6OP.HeaderText = "OP Q6"
        Me.DgQ6OP.Name = "DgQ6OP"
        Me.DgQ6OP.ReadOnly = True
        Me.DgQ6OP.Width = 50
        '
        'DgQ7OP
        '
        Me.DgQ7OP.DataPropertyName = "GQ7OP"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ7OP.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgQ7OP.HeaderText = "OP Q7"
        Me.DgQ7OP.Name = "DgQ7OP"
        Me.DgQ7OP.ReadOnly = True
        Me.DgQ7OP.Width = 50
        '
        'DgQ8OP
        '
        Me.DgQ8OP.DataPropertyName = "GQ8OP"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ8OP.DefaultCellStyle = DataGridViewCellStyle34
        Me.DgQ8OP.HeaderText = "OP Q8"
        Me.DgQ8OP.Name = "DgQ8OP"
        Me.DgQ8OP.ReadOnly = True
        Me.DgQ8OP.Width = 50
        '
        'DgQ9OP
        '
        Me.DgQ9OP.DataPropertyName = "GQ9OP"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ9OP.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgQ9OP.HeaderText = "OP Q9"
        Me.DgQ9OP.Name = "DgQ9OP"
        Me.DgQ9OP.ReadOnly = True
        Me.DgQ9OP.Width = 50
        '
        'DgQ10OP
        '
        Me.DgQ10OP.DataPropertyName = "GQ10OP"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DgQ10OP.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgQ10OP.HeaderText = "OP Q10"
        Me.DgQ10OP.Name = "DgQ10OP"
        Me.DgQ10OP.ReadOnly = True
        Me.DgQ10OP.Width = 50
        '
        'DgQ1P
        '
        Me.DgQ1P.DataPropertyName = "GQ1P"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ1P.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgQ1P.HeaderText = "PUR Q1"
        Me.DgQ1P.Name = "DgQ1P"
        Me.DgQ1P.ReadOnly = True
        Me.DgQ1P.Width = 50
        '
        'DgQ2P
        '
        Me.DgQ2P.DataPropertyName = "GQ2P"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ2P.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgQ2P.HeaderText = "PUR Q2"
        Me.DgQ2P.Name = "DgQ2P"
        Me.DgQ2P.ReadOnly = True
        Me.DgQ2P.Width = 50
        '
        'DgQ3P
        '
        Me.DgQ3P.DataPropertyName = "GQ3P"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ3P.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgQ3P.HeaderText = "PUR Q3"
        Me.DgQ3P.Name = "DgQ3P"
        Me.DgQ3P.ReadOnly = True
        Me.DgQ3P.Width = 50
        '
        'DgQ4P
        '
        Me.DgQ4P.DataPropertyName = "GQ4P"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ4P.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgQ4P.HeaderText = "PUR Q4"
        Me.DgQ4P.Name = "DgQ4P"
        Me.DgQ4P.ReadOnly = True
        Me.DgQ4P.Width = 50
        '
        'DgQ5P
        '
        Me.DgQ5P.DataPropertyName = "GQ5P"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ5P.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgQ5P.HeaderText = "PUR Q5"
        Me.DgQ5P.Name = "DgQ5P"
        Me.DgQ5P.ReadOnly = True
        Me.DgQ5P.Width = 50
        '
        'DgQ6P
        '
        Me.DgQ6P.DataPropertyName = "GQ6P"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ6P.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgQ6P.HeaderText = "PUR Q6"
        Me.DgQ6P.Name = "DgQ6P"
        Me.DgQ6P.ReadOnly = True
        Me.DgQ6P.Width = 50
        '
        'DgQ7P
        '
        Me.DgQ7P.DataPropertyName = "GQ7P"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ7P.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgQ7P.HeaderText = "PUR Q7"
        Me.DgQ7P.Name = "DgQ7P"
        Me.DgQ7P.ReadOnly = True
        Me.DgQ7P.Width = 50
        '
        'DgQ8P
        '
        Me.DgQ8P.DataPropertyName = "GQ8P"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ8P.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgQ8P.HeaderText = "PUR Q8"
        Me.DgQ8P.Name = "DgQ8P"
        Me.DgQ8P.ReadOnly = True
        Me.DgQ8P.Width = 50
        '
        'DgQ9P
        '
        Me.DgQ9P.DataPropertyName = "GQ9P"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ9P.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgQ9P.HeaderText = "PUR Q9"
        Me.DgQ9P.Name = "DgQ9P"
        Me.DgQ9P.ReadOnly = True
        Me.DgQ9P.Width = 50
        '
        'DgQ10P
        '
        Me.DgQ10P.DataPropertyName = "GQ10P"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ10P.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgQ10P.HeaderText = "PUR Q10"
        Me.DgQ10P.Name = "DgQ10P"
        Me.DgQ10P.ReadOnly = True
        Me.DgQ10P.Width = 50
        '
        'DgQ1S
        '
        Me.DgQ1S.DataPropertyName = "GQ1S"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ1S.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgQ1S.HeaderText = "SAL Q1"
        Me.DgQ1S.Name = "DgQ1S"
        Me.DgQ1S.ReadOnly = True
        Me.DgQ1S.Width = 50
        '
        'DgQ1OI
        '
        Me.DgQ1OI.DataPropertyName = "GQ1OI"
        Me.DgQ1OI.HeaderText = "OI Q1"
        Me.DgQ1OI.Name = "DgQ1OI"
        Me.DgQ1OI.ReadOnly = True
        '
        'DgQ2OI
        '
        Me.DgQ2OI.DataPropertyName = "GQ2OI"
        Me.DgQ2OI.HeaderText = "OI Q2"
        Me.DgQ2OI.Name = "DgQ2OI"
        Me.DgQ2OI.ReadOnly = True
        '
        'DgQ3OI
        '
        Me.DgQ3OI.DataPropertyName = "GQ3OI"
        Me.DgQ3OI.HeaderText = "OI Q3"
        Me.DgQ3OI.Name = "DgQ3OI"
        Me.DgQ3OI.ReadOnly = True
        '
        'DgQ4OI
        '
        Me.DgQ4OI.DataPropertyName = "GQ4OI"
        Me.DgQ4OI.HeaderText = "OI Q4"
        Me.DgQ4OI.Name = "DgQ4OI"
        Me.DgQ4OI.ReadOnly = True
        '
        'DgQ5OI
        '
        Me.DgQ5OI.DataPropertyName = "GQ5OI"
        Me.DgQ5OI.HeaderText = "OI Q5"
        Me.DgQ5OI.Name = "DgQ5OI"
        Me.DgQ5OI.ReadOnly = True
        '
        'DgQ6OI
        '
        Me.DgQ6OI.DataPropertyName = "GQ6OI"
        Me.DgQ6OI.HeaderText = "OI Q6"
        Me.DgQ6OI.Name = "DgQ6OI"
        Me.DgQ6OI.ReadOnly = True
        '
        'DgQ7OI
        '
        Me.DgQ7OI.DataPropertyName = "GQ7OI"
        Me.DgQ7OI.HeaderText = "OI Q7"
        Me.DgQ7OI.Name = "DgQ7OI"
        Me.DgQ7OI.ReadOnly = True
        '
        'DgQ8OI
        '
        Me.DgQ8OI.DataPropertyName = "GQ8OI"
        Me.DgQ8OI.HeaderText = "OI Q8"
        Me.DgQ8OI.Name = "DgQ8OI"
        Me.DgQ8OI.ReadOnly = True
        '
        'DgQ9OI
        '
        Me.DgQ9OI.DataPropertyName = "GQ9OI"
        Me.DgQ9OI.HeaderText = "OI Q9"
        Me.DgQ9OI.Name = "DgQ9OI"
        Me.DgQ9OI.ReadOnly = True
        '
        'DgQ10OI
        '
        Me.DgQ10OI.DataPropertyName = "GQ10OI"
        Me.DgQ10OI.HeaderText = "OI Q10"
        Me.DgQ10OI.Name = "DgQ10OI"
        Me.DgQ10OI.ReadOnly = True
        '
        'DgQ1OO
        '
        Me.DgQ1OO.DataPropertyName = "GQ1OO"
        Me.DgQ1OO.HeaderText = "OO Q1"
        Me.DgQ1OO.Name = "DgQ1OO"
        Me.DgQ1OO.ReadOnly = True
        '
        'DgQ2OO
        '
        Me.DgQ2OO.DataPropertyName = "GQ2OO"
        Me.DgQ2OO.HeaderText = "OO Q2"
        Me.DgQ2OO.Name = "DgQ2OO"
        Me.DgQ2OO.ReadOnly = True
        '
        'DgQ3OO
        '
        Me.DgQ3OO.DataPropertyName = "GQ3OO"
        Me.DgQ3OO.HeaderText = "OO Q3"
        Me.DgQ3OO.Name = "DgQ3OO"
        Me.DgQ3OO.ReadOnly = True
        '
        'DgQ4OO
        '
        Me.DgQ4OO.DataPropertyName = "GQ4OO"
        Me.DgQ4OO.HeaderText = "OO Q4"
        Me.DgQ4OO.Name = "DgQ4OO"
        Me.DgQ4OO.ReadOnly = True
        '
        'DgQ5OO
        '
        Me.DgQ5OO.DataPropertyName = "GQ5OO"
        Me.DgQ5OO.HeaderText = "OO Q5"
        Me.DgQ5OO.Name = "DgQ5OO"
        Me.DgQ5OO.ReadOnly = True
        '
        'DgQ6OO
        '
        Me.DgQ6OO.DataPropertyName = "GQ6OO"
        Me.DgQ6OO.HeaderText = "OO Q6"
        Me.DgQ6OO.Name = "DgQ6OO"
        Me.DgQ6OO.ReadOnly = True
        '
        'DgQ7OO
        '
        Me.DgQ7OO.DataPropertyName = "GQ7OO"
        Me.DgQ7OO.HeaderText = "OO Q7"
        Me.DgQ7OO.Name = "DgQ7OO"
        Me.DgQ7OO.ReadOnly = True
        '
        'DgQ8OO
        '
        Me.DgQ8OO.DataPropertyName = "GQ8OO"
        Me.DgQ8OO.HeaderText = "OO Q8"
        Me.DgQ8OO.Name = "DgQ8OO"
        Me.DgQ8OO.ReadOnly = True
        '
        'DgQ9OO
        '
        Me.DgQ9OO.DataPropertyName = "GQ9OO"
        Me.DgQ9OO.HeaderText = "OO Q9"
        Me.DgQ9OO.Name = "DgQ9OO"
        Me.DgQ9OO.ReadOnly = True
        '
        'DgQ10OO
        '
        Me.DgQ10OO.DataPropertyName = "GQ10OO"
        Me.DgQ10OO.HeaderText = "OO Q10"
        Me.DgQ10OO.Name = "DgQ10OO"
        Me.DgQ10OO.ReadOnly = True
        '
        'DgQ2S
        '
        Me.DgQ2S.DataPropertyName = "GQ2S"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ2S.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgQ2S.HeaderText = "SAL Q2"
        Me.DgQ2S.Name = "DgQ2S"
        Me.DgQ2S.ReadOnly = True
        Me.DgQ2S.Width = 50
        '
        'DgQ3S
        '
        Me.DgQ3S.DataPropertyName = "GQ3S"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ3S.DefaultCellStyle = DataGridViewCellStyle50
        Me.DgQ3S.HeaderText = "SAL Q3"
        Me.DgQ3S.Name = "DgQ3S"
        Me.DgQ3S.ReadOnly = True
        Me.DgQ3S.Width = 50
        '
        'DgQ4S
        '
        Me.DgQ4S.DataPropertyName = "GQ4S"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ4S.DefaultCellStyle = DataGridViewCellStyle51
        Me.DgQ4S.HeaderText = "SAL Q4"
        Me.DgQ4S.Name = "DgQ4S"
        Me.DgQ4S.ReadOnly = True
        Me.DgQ4S.Width = 50
        '
        'DgQ5S
        '
        Me.DgQ5S.DataPropertyName = "GQ5S"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ5S.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgQ5S.HeaderText = "SAL Q5"
        Me.DgQ5S.Name = "DgQ5S"
        Me.DgQ5S.ReadOnly = True
        Me.DgQ5S.Width = 50
        '
        'DgQ6S
        '
        Me.DgQ6S.DataPropertyName = "GQ6S"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ6S.DefaultCellStyle = DataGridViewCellStyle53
        Me.DgQ6S.HeaderText = "SAL Q6"
        Me.DgQ6S.Name = "DgQ6S"
        Me.DgQ6S.ReadOnly = True
        Me.DgQ6S.Width = 50
        '
        'DgQ7S
        '
        Me.DgQ7S.DataPropertyName = "GQ7S"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ7S.DefaultCellStyle = DataGridViewCellStyle54
        Me.DgQ7S.HeaderText = "SAL Q7"
        Me.DgQ7S.Name = "DgQ7S"
        Me.DgQ7S.ReadOnly = True
        Me.DgQ7S.Width = 50
        '
        'DgQ8S
        '
        Me.DgQ8S.DataPropertyName = "GQ8S"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ8S.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgQ8S.HeaderText = "SAL Q8"
        Me.DgQ8S.Name = "DgQ8S"
        Me.DgQ8S.ReadOnly = True
        Me.DgQ8S.Width = 50
        '
        'DgQ9S
        '
        Me.DgQ9S.DataPropertyName = "GQ9S"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ9S.DefaultCellStyle = DataGridViewCellStyle56
        Me.DgQ9S.HeaderText = "SAL Q9"
        Me.DgQ9S.Name = "DgQ9S"
        Me.DgQ9S.ReadOnly = True
        Me.DgQ9S.Width = 50
        '
        'DgQ10S
        '
        Me.DgQ10S.DataPropertyName = "GQ10S"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQ10S.DefaultCellStyle = DataGridViewCellStyle57
        Me.DgQ10S.HeaderText = "SALQ10"
        Me.DgQ10S.Name = "DgQ10S"
        Me.DgQ10S.ReadOnly = True
        Me.DgQ10S.Width = 50
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(48, 439)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 441)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(439, 439)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(497, 439)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(555, 439)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(735, 439)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        '
        'PnlEntry
        '
        Me.PnlEntry.Controls.Add(Me.BtnGarmOI)
        Me.PnlEntry.Controls.Add(Me.BtnGarmOO)
        Me.PnlEntry.Controls.Add(Me.BtnGarmSR)
        Me.PnlEntry.Controls.Add(Me.BtnGarmPR)
        Me.PnlEntry.Controls.Add(Me.BtnGarmCN)
        Me.PnlEntry.Controls.Add(Me.BtnGarmPD)
        Me.PnlEntry.Controls.Add(Me.btnGarmCL)
        Me.PnlEntry.Controls.Add(Me.BtnGarmOP)
        Me.PnlEntry.Controls.Add(Me.Label15)
        Me.PnlEntry.Controls.Add(Me.BtnGarmS)
        Me.PnlEntry.Controls.Add(Me.txtOtherIn)
        Me.PnlEntry.Controls.Add(Me.Label16)
        Me.PnlEntry.Controls.Add(Me.BtnGarmP)
        Me.PnlEntry.Controls.Add(Me.txtOtherOut)
        Me.PnlEntry.Controls.Add(Me.Label13)
        Me.PnlEntry.Controls.Add(Me.TxtCons)
        Me.PnlEntry.Controls.Add(Me.Label14)
        Me.PnlEntry.Controls.Add(Me.TxtProd)
        Me.PnlEntry.Controls.Add(Me.Label11)
        Me.PnlEntry.Controls.Add(Me.TxtCHin)
        Me.PnlEntry.Controls.Add(Me.Label12)
        Me.PnlEntry.Controls.Add(Me.TxtCHout)
        Me.PnlEntry.Controls.Add(Me.Label9)
        Me.PnlEntry.Controls.Add(Me.txtJobWkin)
        Me.PnlEntry.Controls.Add(Me.Label10)
        Me.PnlEntry.Controls.Add(Me.txtJobWkOut)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.LblGType)
        Me.PnlEntry.Controls.Add(Me.Label7)
        Me.PnlEntry.Controls.Add(Me.TxtBalance)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.TxtOPVAL)
        Me.PnlEntry.Controls.Add(Me.TxtPURCHVAL)
        Me.PnlEntry.Controls.Add(Me.TxtSALEVAL)
        Me.PnlEntry.Controls.Add(Me.Label2)
        Me.PnlEntry.Controls.Add(Me.Label3)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.LblOPBAL)
        Me.PnlEntry.Controls.Add(Me.TxtOPBAL)
        Me.PnlEntry.Controls.Add(Me.LblOPRATE)
        Me.PnlEntry.Controls.Add(Me.TxtOPRATE)
        Me.PnlEntry.Controls.Add(Me.LblPURCHASE)
        Me.PnlEntry.Controls.Add(Me.TxtPURCHASE)
        Me.PnlEntry.Controls.Add(Me.LblSALE)
        Me.PnlEntry.Controls.Add(Me.TxtSALE)
        Me.PnlEntry.Controls.Add(Me.LblCURSALE)
        Me.PnlEntry.Controls.Add(Me.TxtCURSALE)
        Me.PnlEntry.Controls.Add(Me.LblPRET)
        Me.PnlEntry.Controls.Add(Me.TxtPRET)
        Me.PnlEntry.Controls.Add(Me.LblSRET)
        Me.PnlEntry.Controls.Add(Me.TxtSRET)
        Me.PnlEntry.Controls.Add(Me.LblPURRATE)
        Me.PnlEntry.Controls.Add(Me.TxtPURRATE)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK)
        Me.PnlEntry.Controls.Add(Me.LblTitle)
        Me.PnlEntry.DataFromGrid = False
        Me.PnlEntry.DbFieldNames = Nothing
        Me.PnlEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SMDB
        Me.PnlEntry.DbTableName = "GSubGoods"
        Me.PnlEntry.DesignChngOn = False
        Me.PnlEntry.Location = New System.Drawing.Point(1, 100)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(796, 416)
        Me.PnlEntry.TabIndex = 98
        Me.PnlEntry.Visible = False
        '
        'BtnGarmOI
        '
        Me.BtnGarmOI.BackColor = System.Drawing.Color.White
        Me.BtnGarmOI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmOI.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmOI.FlatAppearance.BorderSize = 2
        Me.BtnGarmOI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmOI.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmOI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmOI.ImageKey = "(none)"
        Me.BtnGarmOI.Location = New System.Drawing.Point(719, 329)
        Me.BtnGarmOI.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmOI.Name = "BtnGarmOI"
        Me.BtnGarmOI.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmOI.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmOI.TabIndex = 659
        Me.BtnGarmOI.Text = "..."
        Me.BtnGarmOI.UseVisualStyleBackColor = False
        '
        'BtnGarmOO
        '
        Me.BtnGarmOO.BackColor = System.Drawing.Color.White
        Me.BtnGarmOO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmOO.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmOO.FlatAppearance.BorderSize = 2
        Me.BtnGarmOO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmOO.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmOO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmOO.ImageKey = "(none)"
        Me.BtnGarmOO.Location = New System.Drawing.Point(719, 352)
        Me.BtnGarmOO.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmOO.Name = "BtnGarmOO"
        Me.BtnGarmOO.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmOO.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmOO.TabIndex = 658
        Me.BtnGarmOO.Text = "..."
        Me.BtnGarmOO.UseVisualStyleBackColor = False
        '
        'BtnGarmSR
        '
        Me.BtnGarmSR.BackColor = System.Drawing.Color.White
        Me.BtnGarmSR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmSR.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmSR.FlatAppearance.BorderSize = 2
        Me.BtnGarmSR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmSR.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmSR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmSR.ImageKey = "(none)"
        Me.BtnGarmSR.Location = New System.Drawing.Point(720, 165)
        Me.BtnGarmSR.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmSR.Name = "BtnGarmSR"
        Me.BtnGarmSR.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmSR.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmSR.TabIndex = 657
        Me.BtnGarmSR.Text = "..."
        Me.BtnGarmSR.UseVisualStyleBackColor = False
        '
        'BtnGarmPR
        '
        Me.BtnGarmPR.BackColor = System.Drawing.Color.White
        Me.BtnGarmPR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmPR.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmPR.FlatAppearance.BorderSize = 2
        Me.BtnGarmPR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmPR.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmPR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmPR.ImageKey = "(none)"
        Me.BtnGarmPR.Location = New System.Drawing.Point(720, 142)
        Me.BtnGarmPR.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmPR.Name = "BtnGarmPR"
        Me.BtnGarmPR.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmPR.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmPR.TabIndex = 656
        Me.BtnGarmPR.Text = "..."
        Me.BtnGarmPR.UseVisualStyleBackColor = False
        '
        'BtnGarmCN
        '
        Me.BtnGarmCN.BackColor = System.Drawing.Color.White
        Me.BtnGarmCN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmCN.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmCN.FlatAppearance.BorderSize = 2
        Me.BtnGarmCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmCN.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmCN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmCN.ImageKey = "(none)"
        Me.BtnGarmCN.Location = New System.Drawing.Point(719, 283)
        Me.BtnGarmCN.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmCN.Name = "BtnGarmCN"
        Me.BtnGarmCN.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmCN.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmCN.TabIndex = 459
        Me.BtnGarmCN.Text = "..."
        Me.BtnGarmCN.UseVisualStyleBackColor = False
        '
        'BtnGarmPD
        '
        Me.BtnGarmPD.BackColor = System.Drawing.Color.White
        Me.BtnGarmPD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmPD.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmPD.FlatAppearance.BorderSize = 2
        Me.BtnGarmPD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmPD.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmPD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmPD.ImageKey = "(none)"
        Me.BtnGarmPD.Location = New System.Drawing.Point(719, 306)
        Me.BtnGarmPD.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmPD.Name = "BtnGarmPD"
        Me.BtnGarmPD.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmPD.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmPD.TabIndex = 458
        Me.BtnGarmPD.Text = "..."
        Me.BtnGarmPD.UseVisualStyleBackColor = False
        '
        'btnGarmCL
        '
        Me.btnGarmCL.BackColor = System.Drawing.Color.White
        Me.btnGarmCL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGarmCL.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGarmCL.FlatAppearance.BorderSize = 2
        Me.btnGarmCL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGarmCL.ForeColor = System.Drawing.Color.Black
        Me.btnGarmCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGarmCL.ImageKey = "(none)"
        Me.btnGarmCL.Location = New System.Drawing.Point(719, 375)
        Me.btnGarmCL.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGarmCL.Name = "btnGarmCL"
        Me.btnGarmCL.Size = New System.Drawing.Size(26, 22)
        Me.btnGarmCL.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.btnGarmCL.TabIndex = 457
        Me.btnGarmCL.Text = "..."
        Me.btnGarmCL.UseVisualStyleBackColor = False
        '
        'BtnGarmOP
        '
        Me.BtnGarmOP.BackColor = System.Drawing.Color.White
        Me.BtnGarmOP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmOP.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmOP.FlatAppearance.BorderSize = 2
        Me.BtnGarmOP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmOP.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmOP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmOP.ImageKey = "(none)"
        Me.BtnGarmOP.Location = New System.Drawing.Point(720, 74)
        Me.BtnGarmOP.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmOP.Name = "BtnGarmOP"
        Me.BtnGarmOP.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmOP.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmOP.TabIndex = 9
        Me.BtnGarmOP.Text = "..."
        Me.BtnGarmOP.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(524, 333)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 15)
        Me.Label15.TabIndex = 455
        Me.Label15.Text = "Other-In"
        '
        'BtnGarmS
        '
        Me.BtnGarmS.BackColor = System.Drawing.Color.White
        Me.BtnGarmS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmS.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmS.FlatAppearance.BorderSize = 2
        Me.BtnGarmS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmS.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmS.ImageKey = "(none)"
        Me.BtnGarmS.Location = New System.Drawing.Point(720, 120)
        Me.BtnGarmS.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmS.Name = "BtnGarmS"
        Me.BtnGarmS.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmS.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmS.TabIndex = 11
        Me.BtnGarmS.Text = "..."
        Me.BtnGarmS.UseVisualStyleBackColor = False
        '
        'txtOtherIn
        '
        Me.txtOtherIn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtOtherIn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOtherIn.ActiveForeColor = System.Drawing.Color.Black
        Me.txtOtherIn.AllowHelp = False
        Me.txtOtherIn.AllowsNegative = False
        Me.txtOtherIn.AllowsSpaces = True
        Me.txtOtherIn.AllowType = False
        Me.txtOtherIn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.txtOtherIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOtherIn.CharCase = False
        Me.txtOtherIn.conStr = Nothing
        Me.txtOtherIn.DecimalsPlaces = CType(3, Short)
        Me.txtOtherIn.Enabled = False
        Me.txtOtherIn.EnableHelpButton = False
        Me.txtOtherIn.ForeColor = System.Drawing.Color.Black
        Me.txtOtherIn.HasParentCntrl = True
        Me.txtOtherIn.HelpFieldName = ""
        Me.txtOtherIn.HelpImage = Nothing
        Me.txtOtherIn.HelpKeyField = ""
        Me.txtOtherIn.InActiveBackColor = System.Drawing.Color.White
        Me.txtOtherIn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOtherIn.InActiveForeColor = System.Drawing.Color.Black
        Me.txtOtherIn.Location = New System.Drawing.Point(616, 330)
        Me.txtOtherIn.MaxValue = 999999999999999.0R
        Me.txtOtherIn.MinValue = 0.0R
        Me.txtOtherIn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.txtOtherIn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.txtOtherIn.Name = "txtOtherIn"
        Me.txtOtherIn.OpenHelpUp = False
        Me.txtOtherIn.PinCode = False
        Me.txtOtherIn.Size = New System.Drawing.Size(100, 20)
        Me.txtOtherIn.TabIndex = 453
        Me.txtOtherIn.TableName = ""
        Me.txtOtherIn.Text = "0"
        Me.txtOtherIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(524, 356)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 15)
        Me.Label16.TabIndex = 456
        Me.Label16.Text = "Other-Out"
        '
        'BtnGarmP
        '
        Me.BtnGarmP.BackColor = System.Drawing.Color.White
        Me.BtnGarmP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGarmP.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGarmP.FlatAppearance.BorderSize = 2
        Me.BtnGarmP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarmP.ForeColor = System.Drawing.Color.Black
        Me.BtnGarmP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGarmP.ImageKey = "(none)"
        Me.BtnGarmP.Location = New System.Drawing.Point(720, 97)
        Me.BtnGarmP.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGarmP.Name = "BtnGarmP"
        Me.BtnGarmP.Size = New System.Drawing.Size(26, 22)
        Me.BtnGarmP.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnGarmP.TabIndex = 10
        Me.BtnGarmP.Text = "..."
        Me.BtnGarmP.UseVisualStyleBackColor = False
        '
        'txtOtherOut
        '
        Me.txtOtherOut.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtOtherOut.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOtherOut.ActiveForeColor = System.Drawing.Color.Black
        Me.txtOtherOut.AllowHelp = False
        Me.txtOtherOut.AllowsNegative = False
        Me.txtOtherOut.AllowsSpaces = True
        Me.txtOtherOut.AllowType = False
        Me.txtOtherOut.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.txtOtherOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOtherOut.CharCase = False
        Me.txtOtherOut.conStr = Nothing
        Me.txtOtherOut.DecimalsPlaces = CType(3, Short)
        Me.txtOtherOut.Enabled = False
        Me.txtOtherOut.EnableHelpButton = False
        Me.txtOtherOut.ForeColor = System.Drawing.Color.Black
        Me.txtOtherOut.HasParentCntrl = True
        Me.txtOtherOut.HelpFieldName = ""
        Me.txtOtherOut.HelpImage = Nothing
        Me.txtOtherOut.HelpKeyField = ""
        Me.txtOtherOut.InActiveBackColor = System.Drawing.Color.White
        Me.txtOtherOut.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOtherOut.InActiveForeColor = System.Drawing.Color.Black
        Me.txtOtherOut.Location = New System.Drawing.Point(616, 353)
        Me.txtOtherOut.MaxValue = 999999999999999.0R
        Me.txtOtherOut.MinValue = 0.0R
        Me.txtOtherOut.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.txtOtherOut.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.txtOtherOut.Name = "txtOtherOut"
        Me.txtOtherOut.OpenHelpUp = False
        Me.txtOtherOut.PinCode = False
        Me.txtOtherOut.Size = New System.Drawing.Size(100, 20)
        Me.txtOtherOut.TabIndex = 454
        Me.txtOtherOut.TableName = ""
        Me.txtOtherOut.Text = "0"
        Me.txtOtherOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(524, 287)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 15)
        Me.Label13.TabIndex = 451
        Me.Label13.Text = "Consumption"
        '
        'TxtCons
        '
        Me.TxtCons.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCons.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCons.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCons.AllowHelp = False
        Me.TxtCons.AllowsNegative = False
        Me.TxtCons.AllowsSpaces = True
        Me.TxtCons.AllowType = False
        Me.TxtCons.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtCons.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCons.CharCase = False
        Me.TxtCons.conStr = Nothing
        Me.TxtCons.DecimalsPlaces = CType(3, Short)
        Me.TxtCons.Enabled = False
        Me.TxtCons.EnableHelpButton = False
        Me.TxtCons.ForeColor = System.Drawing.Color.Black
        Me.TxtCons.HasParentCntrl = True
        Me.TxtCons.HelpFieldName = ""
        Me.TxtCons.HelpImage = Nothing
        Me.TxtCons.HelpKeyField = ""
        Me.TxtCons.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCons.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCons.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCons.Location = New System.Drawing.Point(616, 284)
        Me.TxtCons.MaxValue = 999999999999999.0R
        Me.TxtCons.MinValue = 0.0R
        Me.TxtCons.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtCons.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtCons.Name = "TxtCons"
        Me.TxtCons.OpenHelpUp = False
        Me.TxtCons.PinCode = False
        Me.TxtCons.Size = New System.Drawing.Size(100, 20)
        Me.TxtCons.TabIndex = 449
        Me.TxtCons.TableName = ""
        Me.TxtCons.Text = "0"
        Me.TxtCons.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(524, 310)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 15)
        Me.Label14.TabIndex = 452
        Me.Label14.Text = "Production"
        '
        'TxtProd
        '
        Me.TxtProd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtProd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtProd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtProd.AllowHelp = False
        Me.TxtProd.AllowsNegative = False
        Me.TxtProd.AllowsSpaces = True
        Me.TxtProd.AllowType = False
        Me.TxtProd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtProd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtProd.CharCase = False
        Me.TxtProd.conStr = Nothing
        Me.TxtProd.DecimalsPlaces = CType(3, Short)
        Me.TxtProd.Enabled = False
        Me.TxtProd.EnableHelpButton = False
        Me.TxtProd.ForeColor = System.Drawing.Color.Black
        Me.TxtProd.HasParentCntrl = True
        Me.TxtProd.HelpFieldName = ""
        Me.TxtProd.HelpImage = Nothing
        Me.TxtProd.HelpKeyField = ""
        Me.TxtProd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtProd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtProd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtProd.Location = New System.Drawing.Point(616, 307)
        Me.TxtProd.MaxValue = 999999999999999.0R
        Me.TxtProd.MinValue = 0.0R
        Me.TxtProd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtProd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtProd.Name = "TxtProd"
        Me.TxtProd.OpenHelpUp = False
        Me.TxtProd.PinCode = False
        Me.TxtProd.Size = New System.Drawing.Size(100, 20)
        Me.TxtProd.TabIndex = 450
        Me.TxtProd.TableName = ""
        Me.TxtProd.Text = "0"
        Me.TxtProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(524, 239)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 15)
        Me.Label11.TabIndex = 447
        Me.Label11.Text = "Challan In"
        '
        'TxtCHin
        '
        Me.TxtCHin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHin.AllowHelp = False
        Me.TxtCHin.AllowsNegative = False
        Me.TxtCHin.AllowsSpaces = True
        Me.TxtCHin.AllowType = False
        Me.TxtCHin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtCHin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCHin.CharCase = False
        Me.TxtCHin.conStr = Nothing
        Me.TxtCHin.DecimalsPlaces = CType(3, Short)
        Me.TxtCHin.Enabled = False
        Me.TxtCHin.EnableHelpButton = False
        Me.TxtCHin.ForeColor = System.Drawing.Color.Black
        Me.TxtCHin.HasParentCntrl = True
        Me.TxtCHin.HelpFieldName = ""
        Me.TxtCHin.HelpImage = Nothing
        Me.TxtCHin.HelpKeyField = ""
        Me.TxtCHin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHin.Location = New System.Drawing.Point(616, 236)
        Me.TxtCHin.MaxValue = 999999999999999.0R
        Me.TxtCHin.MinValue = 0.0R
        Me.TxtCHin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtCHin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtCHin.Name = "TxtCHin"
        Me.TxtCHin.OpenHelpUp = False
        Me.TxtCHin.PinCode = False
        Me.TxtCHin.Size = New System.Drawing.Size(100, 20)
        Me.TxtCHin.TabIndex = 445
        Me.TxtCHin.TableName = ""
        Me.TxtCHin.Text = "0"
        Me.TxtCHin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(524, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 15)
        Me.Label12.TabIndex = 448
        Me.Label12.Text = "Challan Out"
        '
        'TxtCHout
        '
        Me.TxtCHout.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHout.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHout.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHout.AllowHelp = False
        Me.TxtCHout.AllowsNegative = False
        Me.TxtCHout.AllowsSpaces = True
        Me.TxtCHout.AllowType = False
        Me.TxtCHout.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtCHout.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCHout.CharCase = False
        Me.TxtCHout.conStr = Nothing
        Me.TxtCHout.DecimalsPlaces = CType(3, Short)
        Me.TxtCHout.Enabled = False
        Me.TxtCHout.EnableHelpButton = False
        Me.TxtCHout.ForeColor = System.Drawing.Color.Black
        Me.TxtCHout.HasParentCntrl = True
        Me.TxtCHout.HelpFieldName = ""
        Me.TxtCHout.HelpImage = Nothing
        Me.TxtCHout.HelpKeyField = ""
        Me.TxtCHout.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHout.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHout.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHout.Location = New System.Drawing.Point(616, 260)
        Me.TxtCHout.MaxValue = 999999999999999.0R
        Me.TxtCHout.MinValue = 0.0R
        Me.TxtCHout.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtCHout.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtCHout.Name = "TxtCHout"
        Me.TxtCHout.OpenHelpUp = False
        Me.TxtCHout.PinCode = False
        Me.TxtCHout.Size = New System.Drawing.Size(100, 20)
        Me.TxtCHout.TabIndex = 446
        Me.TxtCHout.TableName = ""
        Me.TxtCHout.Text = "0"
        Me.TxtCHout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(524, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Job Inward"
        '
        'txtJobWkin
        '
        Me.txtJobWkin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtJobWkin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJobWkin.ActiveForeColor = System.Drawing.Color.Black
        Me.txtJobWkin.AllowHelp = False
        Me.txtJobWkin.AllowsNegative = False
        Me.txtJobWkin.AllowsSpaces = True
        Me.txtJobWkin.AllowType = False
        Me.txtJobWkin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.txtJobWkin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtJobWkin.CharCase = False
        Me.txtJobWkin.conStr = Nothing
        Me.txtJobWkin.DecimalsPlaces = CType(3, Short)
        Me.txtJobWkin.Enabled = False
        Me.txtJobWkin.EnableHelpButton = False
        Me.txtJobWkin.ForeColor = System.Drawing.Color.Black
        Me.txtJobWkin.HasParentCntrl = True
        Me.txtJobWkin.HelpFieldName = ""
        Me.txtJobWkin.HelpImage = Nothing
        Me.txtJobWkin.HelpKeyField = ""
        Me.txtJobWkin.InActiveBackColor = System.Drawing.Color.White
        Me.txtJobWkin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJobWkin.InActiveForeColor = System.Drawing.Color.Black
        Me.txtJobWkin.Location = New System.Drawing.Point(617, 189)
        Me.txtJobWkin.MaxValue = 999999999999999.0R
        Me.txtJobWkin.MinValue = 0.0R
        Me.txtJobWkin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.txtJobWkin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.txtJobWkin.Name = "txtJobWkin"
        Me.txtJobWkin.OpenHelpUp = False
        Me.txtJobWkin.PinCode = False
        Me.txtJobWkin.Size = New System.Drawing.Size(100, 20)
        Me.txtJobWkin.TabIndex = 18
        Me.txtJobWkin.TableName = ""
        Me.txtJobWkin.Text = "0"
        Me.txtJobWkin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(524, 215)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 15)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Job Outward"
        '
        'txtJobWkOut
        '
        Me.txtJobWkOut.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtJobWkOut.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJobWkOut.ActiveForeColor = System.Drawing.Color.Black
        Me.txtJobWkOut.AllowHelp = False
        Me.txtJobWkOut.AllowsNegative = False
        Me.txtJobWkOut.AllowsSpaces = True
        Me.txtJobWkOut.AllowType = False
        Me.txtJobWkOut.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.txtJobWkOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtJobWkOut.CharCase = False
        Me.txtJobWkOut.conStr = Nothing
        Me.txtJobWkOut.DecimalsPlaces = CType(3, Short)
        Me.txtJobWkOut.Enabled = False
        Me.txtJobWkOut.EnableHelpButton = False
        Me.txtJobWkOut.ForeColor = System.Drawing.Color.Black
        Me.txtJobWkOut.HasParentCntrl = True
        Me.txtJobWkOut.HelpFieldName = ""
        Me.txtJobWkOut.HelpImage = Nothing
        Me.txtJobWkOut.HelpKeyField = ""
        Me.txtJobWkOut.InActiveBackColor = System.Drawing.Color.White
        Me.txtJobWkOut.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJobWkOut.InActiveForeColor = System.Drawing.Color.Black
        Me.txtJobWkOut.Location = New System.Drawing.Point(617, 212)
        Me.txtJobWkOut.MaxValue = 999999999999999.0R
        Me.txtJobWkOut.MinValue = 0.0R
        Me.txtJobWkOut.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.txtJobWkOut.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.txtJobWkOut.Name = "txtJobWkOut"
        Me.txtJobWkOut.OpenHelpUp = False
        Me.txtJobWkOut.PinCode = False
        Me.txtJobWkOut.Size = New System.Drawing.Size(100, 20)
        Me.txtJobWkOut.TabIndex = 19
        Me.txtJobWkOut.TableName = ""
        Me.txtJobWkOut.Text = "0"
        Me.txtJobWkOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(216, 349)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(86, 50)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.Btnsave.TabIndex = 23
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(758, 4)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(29, 26)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.BtnBack.TabIndex = 24
        Me.BtnBack.Text = "X"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblGType
        '
        Me.LblGType.BackColor = System.Drawing.Color.Gainsboro
        Me.LblGType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblGType.Location = New System.Drawing.Point(47, 194)
        Me.LblGType.Name = "LblGType"
        Me.LblGType.Size = New System.Drawing.Size(254, 23)
        Me.LblGType.TabIndex = 100
        Me.LblGType.Text = "TRADE VALUE"
        Me.LblGType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(524, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 15)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "BALANCE"
        '
        'TxtBalance
        '
        Me.TxtBalance.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBalance.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBalance.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBalance.AllowHelp = False
        Me.TxtBalance.AllowsNegative = False
        Me.TxtBalance.AllowsSpaces = True
        Me.TxtBalance.AllowType = False
        Me.TxtBalance.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtBalance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtBalance.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBalance.CharCase = False
        Me.TxtBalance.conStr = Nothing
        Me.TxtBalance.DecimalsPlaces = CType(3, Short)
        Me.TxtBalance.Enabled = False
        Me.TxtBalance.EnableHelpButton = False
        Me.TxtBalance.ForeColor = System.Drawing.Color.Black
        Me.TxtBalance.HasParentCntrl = True
        Me.TxtBalance.HelpFieldName = ""
        Me.TxtBalance.HelpImage = Nothing
        Me.TxtBalance.HelpKeyField = ""
        Me.TxtBalance.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBalance.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBalance.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBalance.Location = New System.Drawing.Point(617, 376)
        Me.TxtBalance.MaxValue = 999999999999999.0R
        Me.TxtBalance.MinValue = 0.0R
        Me.TxtBalance.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtBalance.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtBalance.Name = "TxtBalance"
        Me.TxtBalance.OpenHelpUp = False
        Me.TxtBalance.PinCode = False
        Me.TxtBalance.Size = New System.Drawing.Size(100, 20)
        Me.TxtBalance.TabIndex = 20
        Me.TxtBalance.TableName = ""
        Me.TxtBalance.Text = "0"
        Me.TxtBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(527, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(219, 23)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "QUANTITY"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtOPVAL
        '
        Me.TxtOPVAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPVAL.AllowHelp = False
        Me.TxtOPVAL.AllowsNegative = False
        Me.TxtOPVAL.AllowsSpaces = True
        Me.TxtOPVAL.AllowType = False
        Me.TxtOPVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtOPVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPVAL.CharCase = False
        Me.TxtOPVAL.conStr = Nothing
        Me.TxtOPVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtOPVAL.Enabled = False
        Me.TxtOPVAL.EnableHelpButton = False
        Me.TxtOPVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtOPVAL.HasParentCntrl = True
        Me.TxtOPVAL.HelpFieldName = ""
        Me.TxtOPVAL.HelpImage = Nothing
        Me.TxtOPVAL.HelpKeyField = ""
        Me.TxtOPVAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPVAL.Location = New System.Drawing.Point(201, 232)
        Me.TxtOPVAL.MaxValue = 999999999999999.0R
        Me.TxtOPVAL.MinValue = 0.0R
        Me.TxtOPVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtOPVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtOPVAL.Name = "TxtOPVAL"
        Me.TxtOPVAL.OpenHelpUp = False
        Me.TxtOPVAL.PinCode = False
        Me.TxtOPVAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtOPVAL.TabIndex = 6
        Me.TxtOPVAL.TableName = ""
        Me.TxtOPVAL.Text = "0"
        Me.TxtOPVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPURCHVAL
        '
        Me.TxtPURCHVAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPURCHVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHVAL.AllowHelp = False
        Me.TxtPURCHVAL.AllowsNegative = False
        Me.TxtPURCHVAL.AllowsSpaces = True
        Me.TxtPURCHVAL.AllowType = False
        Me.TxtPURCHVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtPURCHVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPURCHVAL.CharCase = False
        Me.TxtPURCHVAL.conStr = Nothing
        Me.TxtPURCHVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtPURCHVAL.Enabled = False
        Me.TxtPURCHVAL.EnableHelpButton = False
        Me.TxtPURCHVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtPURCHVAL.HasParentCntrl = True
        Me.TxtPURCHVAL.HelpFieldName = ""
        Me.TxtPURCHVAL.HelpImage = Nothing
        Me.TxtPURCHVAL.HelpKeyField = ""
        Me.TxtPURCHVAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPURCHVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHVAL.Location = New System.Drawing.Point(201, 258)
        Me.TxtPURCHVAL.MaxValue = 999999999999999.0R
        Me.TxtPURCHVAL.MinValue = 0.0R
        Me.TxtPURCHVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtPURCHVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtPURCHVAL.Name = "TxtPURCHVAL"
        Me.TxtPURCHVAL.OpenHelpUp = False
        Me.TxtPURCHVAL.PinCode = False
        Me.TxtPURCHVAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtPURCHVAL.TabIndex = 7
        Me.TxtPURCHVAL.TableName = ""
        Me.TxtPURCHVAL.Text = "0"
        Me.TxtPURCHVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSALEVAL
        '
        Me.TxtSALEVAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSALEVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALEVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALEVAL.AllowHelp = False
        Me.TxtSALEVAL.AllowsNegative = False
        Me.TxtSALEVAL.AllowsSpaces = True
        Me.TxtSALEVAL.AllowType = False
        Me.TxtSALEVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtSALEVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSALEVAL.CharCase = False
        Me.TxtSALEVAL.conStr = Nothing
        Me.TxtSALEVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtSALEVAL.Enabled = False
        Me.TxtSALEVAL.EnableHelpButton = False
        Me.TxtSALEVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtSALEVAL.HasParentCntrl = True
        Me.TxtSALEVAL.HelpFieldName = ""
        Me.TxtSALEVAL.HelpImage = Nothing
        Me.TxtSALEVAL.HelpKeyField = ""
        Me.TxtSALEVAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSALEVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALEVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALEVAL.Location = New System.Drawing.Point(201, 284)
        Me.TxtSALEVAL.MaxValue = 999999999999999.0R
        Me.TxtSALEVAL.MinValue = 0.0R
        Me.TxtSALEVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtSALEVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtSALEVAL.Name = "TxtSALEVAL"
        Me.TxtSALEVAL.OpenHelpUp = False
        Me.TxtSALEVAL.PinCode = False
        Me.TxtSALEVAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtSALEVAL.TabIndex = 8
        Me.TxtSALEVAL.TableName = ""
        Me.TxtSALEVAL.Text = "0"
        Me.TxtSALEVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(524, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Opening"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(524, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Purchase"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(524, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Sales"
        '
        'LblOPBAL
        '
        Me.LblOPBAL.AutoSize = True
        Me.LblOPBAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOPBAL.Location = New System.Drawing.Point(47, 235)
        Me.LblOPBAL.Name = "LblOPBAL"
        Me.LblOPBAL.Size = New System.Drawing.Size(87, 15)
        Me.LblOPBAL.TabIndex = 6
        Me.LblOPBAL.Text = "Opening Value"
        '
        'TxtOPBAL
        '
        Me.TxtOPBAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPBAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.AllowHelp = False
        Me.TxtOPBAL.AllowsNegative = False
        Me.TxtOPBAL.AllowsSpaces = True
        Me.TxtOPBAL.AllowType = False
        Me.TxtOPBAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtOPBAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPBAL.CharCase = False
        Me.TxtOPBAL.conStr = Nothing
        Me.TxtOPBAL.DecimalsPlaces = CType(3, Short)
        Me.TxtOPBAL.Enabled = False
        Me.TxtOPBAL.EnableHelpButton = False
        Me.TxtOPBAL.ForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.HasParentCntrl = True
        Me.TxtOPBAL.HelpFieldName = ""
        Me.TxtOPBAL.HelpImage = Nothing
        Me.TxtOPBAL.HelpKeyField = ""
        Me.TxtOPBAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPBAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.Location = New System.Drawing.Point(617, 74)
        Me.TxtOPBAL.MaxValue = 999999999999999.0R
        Me.TxtOPBAL.MinValue = 0.0R
        Me.TxtOPBAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtOPBAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtOPBAL.Name = "TxtOPBAL"
        Me.TxtOPBAL.OpenHelpUp = False
        Me.TxtOPBAL.PinCode = False
        Me.TxtOPBAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtOPBAL.TabIndex = 9
        Me.TxtOPBAL.TableName = ""
        Me.TxtOPBAL.Text = "0"
        Me.TxtOPBAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOPRATE
        '
        Me.LblOPRATE.AutoSize = True
        Me.LblOPRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOPRATE.Location = New System.Drawing.Point(48, 70)
        Me.LblOPRATE.Name = "LblOPRATE"
        Me.LblOPRATE.Size = New System.Drawing.Size(116, 15)
        Me.LblOPRATE.TabIndex = 8
        Me.LblOPRATE.Text = "Opening Stock Rate"
        '
        'TxtOPRATE
        '
        Me.TxtOPRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPRATE.AllowHelp = False
        Me.TxtOPRATE.AllowsNegative = False
        Me.TxtOPRATE.AllowsSpaces = True
        Me.TxtOPRATE.AllowType = False
        Me.TxtOPRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtOPRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPRATE.CharCase = False
        Me.TxtOPRATE.conStr = Nothing
        Me.TxtOPRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtOPRATE.EnableHelpButton = False
        Me.TxtOPRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtOPRATE.HasParentCntrl = True
        Me.TxtOPRATE.HelpFieldName = ""
        Me.TxtOPRATE.HelpImage = Nothing
        Me.TxtOPRATE.HelpKeyField = ""
        Me.TxtOPRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPRATE.Location = New System.Drawing.Point(202, 67)
        Me.TxtOPRATE.MaxValue = 999999999999999.0R
        Me.TxtOPRATE.MinValue = 0.0R
        Me.TxtOPRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtOPRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtOPRATE.Name = "TxtOPRATE"
        Me.TxtOPRATE.OpenHelpUp = False
        Me.TxtOPRATE.PinCode = False
        Me.TxtOPRATE.Size = New System.Drawing.Size(100, 20)
        Me.TxtOPRATE.TabIndex = 1
        Me.TxtOPRATE.TableName = ""
        Me.TxtOPRATE.Text = "0"
        Me.TxtOPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPURCHASE
        '
        Me.LblPURCHASE.AutoSize = True
        Me.LblPURCHASE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPURCHASE.Location = New System.Drawing.Point(47, 261)
        Me.LblPURCHASE.Name = "LblPURCHASE"
        Me.LblPURCHASE.Size = New System.Drawing.Size(104, 15)
        Me.LblPURCHASE.TabIndex = 10
        Me.LblPURCHASE.Text = "Purchase Amount"
        '
        'TxtPURCHASE
        '
        Me.TxtPURCHASE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPURCHASE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHASE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHASE.AllowHelp = False
        Me.TxtPURCHASE.AllowsNegative = False
        Me.TxtPURCHASE.AllowsSpaces = True
        Me.TxtPURCHASE.AllowType = False
        Me.TxtPURCHASE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtPURCHASE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPURCHASE.CharCase = False
        Me.TxtPURCHASE.conStr = Nothing
        Me.TxtPURCHASE.DecimalsPlaces = CType(3, Short)
        Me.TxtPURCHASE.Enabled = False
        Me.TxtPURCHASE.EnableHelpButton = False
        Me.TxtPURCHASE.ForeColor = System.Drawing.Color.Black
        Me.TxtPURCHASE.HasParentCntrl = True
        Me.TxtPURCHASE.HelpFieldName = ""
        Me.TxtPURCHASE.HelpImage = Nothing
        Me.TxtPURCHASE.HelpKeyField = ""
        Me.TxtPURCHASE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPURCHASE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHASE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHASE.Location = New System.Drawing.Point(617, 97)
        Me.TxtPURCHASE.MaxValue = 999999999999999.0R
        Me.TxtPURCHASE.MinValue = 0.0R
        Me.TxtPURCHASE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtPURCHASE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtPURCHASE.Name = "TxtPURCHASE"
        Me.TxtPURCHASE.OpenHelpUp = False
        Me.TxtPURCHASE.PinCode = False
        Me.TxtPURCHASE.Size = New System.Drawing.Size(100, 20)
        Me.TxtPURCHASE.TabIndex = 10
        Me.TxtPURCHASE.TableName = ""
        Me.TxtPURCHASE.Text = "0"
        Me.TxtPURCHASE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSALE
        '
        Me.LblSALE.AutoSize = True
        Me.LblSALE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSALE.Location = New System.Drawing.Point(47, 287)
        Me.LblSALE.Name = "LblSALE"
        Me.LblSALE.Size = New System.Drawing.Size(89, 15)
        Me.LblSALE.TabIndex = 12
        Me.LblSALE.Text = "Selling Amount"
        '
        'TxtSALE
        '
        Me.TxtSALE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSALE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALE.AllowHelp = False
        Me.TxtSALE.AllowsNegative = False
        Me.TxtSALE.AllowsSpaces = True
        Me.TxtSALE.AllowType = False
        Me.TxtSALE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtSALE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSALE.CharCase = False
        Me.TxtSALE.conStr = Nothing
        Me.TxtSALE.DecimalsPlaces = CType(3, Short)
        Me.TxtSALE.Enabled = False
        Me.TxtSALE.EnableHelpButton = False
        Me.TxtSALE.ForeColor = System.Drawing.Color.Black
        Me.TxtSALE.HasParentCntrl = True
        Me.TxtSALE.HelpFieldName = ""
        Me.TxtSALE.HelpImage = Nothing
        Me.TxtSALE.HelpKeyField = ""
        Me.TxtSALE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSALE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALE.Location = New System.Drawing.Point(617, 120)
        Me.TxtSALE.MaxValue = 999999999999999.0R
        Me.TxtSALE.MinValue = 0.0R
        Me.TxtSALE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtSALE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtSALE.Name = "TxtSALE"
        Me.TxtSALE.OpenHelpUp = False
        Me.TxtSALE.PinCode = False
        Me.TxtSALE.Size = New System.Drawing.Size(100, 20)
        Me.TxtSALE.TabIndex = 11
        Me.TxtSALE.TableName = ""
        Me.TxtSALE.Text = "0"
        Me.TxtSALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblCURSALE
        '
        Me.LblCURSALE.AutoSize = True
        Me.LblCURSALE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCURSALE.Location = New System.Drawing.Point(48, 123)
        Me.LblCURSALE.Name = "LblCURSALE"
        Me.LblCURSALE.Size = New System.Drawing.Size(120, 15)
        Me.LblCURSALE.TabIndex = 22
        Me.LblCURSALE.Text = "Current Selling Price"
        '
        'TxtCURSALE
        '
        Me.TxtCURSALE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCURSALE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCURSALE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCURSALE.AllowHelp = False
        Me.TxtCURSALE.AllowsNegative = False
        Me.TxtCURSALE.AllowsSpaces = True
        Me.TxtCURSALE.AllowType = False
        Me.TxtCURSALE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtCURSALE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCURSALE.CharCase = False
        Me.TxtCURSALE.conStr = Nothing
        Me.TxtCURSALE.DecimalsPlaces = CType(2, Short)
        Me.TxtCURSALE.EnableHelpButton = False
        Me.TxtCURSALE.ForeColor = System.Drawing.Color.Black
        Me.TxtCURSALE.HasParentCntrl = True
        Me.TxtCURSALE.HelpFieldName = ""
        Me.TxtCURSALE.HelpImage = Nothing
        Me.TxtCURSALE.HelpKeyField = ""
        Me.TxtCURSALE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCURSALE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCURSALE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCURSALE.Location = New System.Drawing.Point(202, 119)
        Me.TxtCURSALE.MaxValue = 999999999999999.0R
        Me.TxtCURSALE.MinValue = 0.0R
        Me.TxtCURSALE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtCURSALE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtCURSALE.Name = "TxtCURSALE"
        Me.TxtCURSALE.OpenHelpUp = False
        Me.TxtCURSALE.PinCode = False
        Me.TxtCURSALE.Size = New System.Drawing.Size(100, 20)
        Me.TxtCURSALE.TabIndex = 3
        Me.TxtCURSALE.TableName = ""
        Me.TxtCURSALE.Text = "0"
        Me.TxtCURSALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPRET
        '
        Me.LblPRET.AutoSize = True
        Me.LblPRET.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPRET.Location = New System.Drawing.Point(524, 146)
        Me.LblPRET.Name = "LblPRET"
        Me.LblPRET.Size = New System.Drawing.Size(65, 15)
        Me.LblPRET.TabIndex = 24
        Me.LblPRET.Text = "Debit Note"
        '
        'TxtPRET
        '
        Me.TxtPRET.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPRET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRET.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRET.AllowHelp = False
        Me.TxtPRET.AllowsNegative = False
        Me.TxtPRET.AllowsSpaces = True
        Me.TxtPRET.AllowType = False
        Me.TxtPRET.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtPRET.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPRET.CharCase = False
        Me.TxtPRET.conStr = Nothing
        Me.TxtPRET.DecimalsPlaces = CType(3, Short)
        Me.TxtPRET.Enabled = False
        Me.TxtPRET.EnableHelpButton = False
        Me.TxtPRET.ForeColor = System.Drawing.Color.Black
        Me.TxtPRET.HasParentCntrl = True
        Me.TxtPRET.HelpFieldName = ""
        Me.TxtPRET.HelpImage = Nothing
        Me.TxtPRET.HelpKeyField = ""
        Me.TxtPRET.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPRET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRET.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRET.Location = New System.Drawing.Point(617, 143)
        Me.TxtPRET.MaxValue = 999999999999999.0R
        Me.TxtPRET.MinValue = 0.0R
        Me.TxtPRET.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtPRET.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtPRET.Name = "TxtPRET"
        Me.TxtPRET.OpenHelpUp = False
        Me.TxtPRET.PinCode = False
        Me.TxtPRET.Size = New System.Drawing.Size(100, 20)
        Me.TxtPRET.TabIndex = 16
        Me.TxtPRET.TableName = ""
        Me.TxtPRET.Text = "0"
        Me.TxtPRET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSRET
        '
        Me.LblSRET.AutoSize = True
        Me.LblSRET.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSRET.Location = New System.Drawing.Point(524, 169)
        Me.LblSRET.Name = "LblSRET"
        Me.LblSRET.Size = New System.Drawing.Size(69, 15)
        Me.LblSRET.TabIndex = 26
        Me.LblSRET.Text = "Credit Note"
        '
        'TxtSRET
        '
        Me.TxtSRET.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSRET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSRET.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRET.AllowHelp = False
        Me.TxtSRET.AllowsNegative = False
        Me.TxtSRET.AllowsSpaces = True
        Me.TxtSRET.AllowType = False
        Me.TxtSRET.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtSRET.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSRET.CharCase = False
        Me.TxtSRET.conStr = Nothing
        Me.TxtSRET.DecimalsPlaces = CType(3, Short)
        Me.TxtSRET.Enabled = False
        Me.TxtSRET.EnableHelpButton = False
        Me.TxtSRET.ForeColor = System.Drawing.Color.Black
        Me.TxtSRET.HasParentCntrl = True
        Me.TxtSRET.HelpFieldName = ""
        Me.TxtSRET.HelpImage = Nothing
        Me.TxtSRET.HelpKeyField = ""
        Me.TxtSRET.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSRET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSRET.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRET.Location = New System.Drawing.Point(617, 166)
        Me.TxtSRET.MaxValue = 999999999999999.0R
        Me.TxtSRET.MinValue = 0.0R
        Me.TxtSRET.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtSRET.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtSRET.Name = "TxtSRET"
        Me.TxtSRET.OpenHelpUp = False
        Me.TxtSRET.PinCode = False
        Me.TxtSRET.Size = New System.Drawing.Size(100, 20)
        Me.TxtSRET.TabIndex = 17
        Me.TxtSRET.TableName = ""
        Me.TxtSRET.Text = "0"
        Me.TxtSRET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPURRATE
        '
        Me.LblPURRATE.AutoSize = True
        Me.LblPURRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPURRATE.Location = New System.Drawing.Point(48, 97)
        Me.LblPURRATE.Name = "LblPURRATE"
        Me.LblPURRATE.Size = New System.Drawing.Size(133, 15)
        Me.LblPURRATE.TabIndex = 32
        Me.LblPURRATE.Text = "Current Purchase Rate"
        '
        'TxtPURRATE
        '
        Me.TxtPURRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPURRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURRATE.AllowHelp = False
        Me.TxtPURRATE.AllowsNegative = False
        Me.TxtPURRATE.AllowsSpaces = True
        Me.TxtPURRATE.AllowType = False
        Me.TxtPURRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtPURRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPURRATE.CharCase = False
        Me.TxtPURRATE.conStr = Nothing
        Me.TxtPURRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtPURRATE.EnableHelpButton = False
        Me.TxtPURRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtPURRATE.HasParentCntrl = True
        Me.TxtPURRATE.HelpFieldName = ""
        Me.TxtPURRATE.HelpImage = Nothing
        Me.TxtPURRATE.HelpKeyField = ""
        Me.TxtPURRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPURRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURRATE.Location = New System.Drawing.Point(202, 93)
        Me.TxtPURRATE.MaxValue = 999999999999999.0R
        Me.TxtPURRATE.MinValue = 0.0R
        Me.TxtPURRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtPURRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtPURRATE.Name = "TxtPURRATE"
        Me.TxtPURRATE.OpenHelpUp = False
        Me.TxtPURRATE.PinCode = False
        Me.TxtPURRATE.Size = New System.Drawing.Size(100, 20)
        Me.TxtPURRATE.TabIndex = 2
        Me.TxtPURRATE.TableName = ""
        Me.TxtPURRATE.Text = "0"
        Me.TxtPURRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(48, 149)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 15)
        Me.LblREMARK.TabIndex = 34
        Me.LblREMARK.Text = "Remark"
        '
        'TxtREMARK
        '
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtREMARK.CharCase = True
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(51, 166)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0.0R
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gen
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.Size = New System.Drawing.Size(251, 20)
        Me.TxtREMARK.TabIndex = 4
        Me.TxtREMARK.TableName = ""
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(796, 36)
        Me.LblTitle.TabIndex = 103
        Me.LblTitle.Text = "GOODS SUMMARY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGarm
        '
        Me.PnlGarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGarm.Controls.Add(Me.btnBackGarm)
        Me.PnlGarm.Controls.Add(Me.TxtQ10)
        Me.PnlGarm.Controls.Add(Me.TxtQ9)
        Me.PnlGarm.Controls.Add(Me.TxtQ8)
        Me.PnlGarm.Controls.Add(Me.TxtQ7)
        Me.PnlGarm.Controls.Add(Me.TxtQ6)
        Me.PnlGarm.Controls.Add(Me.TxtQ5)
        Me.PnlGarm.Controls.Add(Me.TxtQ4)
        Me.PnlGarm.Controls.Add(Me.TxtQ3)
        Me.PnlGarm.Controls.Add(Me.TxtQ2)
        Me.PnlGarm.Controls.Add(Me.TxtQ1)
        Me.PnlGarm.Controls.Add(Me.LblGQ10)
        Me.PnlGarm.Controls.Add(Me.LblGQ9)
        Me.PnlGarm.Controls.Add(Me.LblGQ8)
        Me.PnlGarm.Controls.Add(Me.LblGQ7)
        Me.PnlGarm.Controls.Add(Me.LblGQ6)
        Me.PnlGarm.Controls.Add(Me.LblGQ5)
        Me.PnlGarm.Controls.Add(Me.LblGQ4)
        Me.PnlGarm.Controls.Add(Me.LblGQ3)
        Me.PnlGarm.Controls.Add(Me.LblGQ2)
        Me.PnlGarm.Controls.Add(Me.LblGQ1)
        Me.PnlGarm.Controls.Add(Me.LblSTitle)
        Me.PnlGarm.Location = New System.Drawing.Point(367, 148)
        Me.PnlGarm.Name = "PnlGarm"
        Me.PnlGarm.Size = New System.Drawing.Size(148, 349)
        Me.PnlGarm.TabIndex = 370
        Me.PnlGarm.Visible = False
        '
        'btnBackGarm
        '
        Me.btnBackGarm.BackColor = System.Drawing.Color.White
        Me.btnBackGarm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBackGarm.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnBackGarm.FlatAppearance.BorderSize = 2
        Me.btnBackGarm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackGarm.ForeColor = System.Drawing.Color.Black
        Me.btnBackGarm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBackGarm.ImageKey = "(none)"
        Me.btnBackGarm.Location = New System.Drawing.Point(120, 1)
        Me.btnBackGarm.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBackGarm.Name = "btnBackGarm"
        Me.btnBackGarm.Size = New System.Drawing.Size(23, 22)
        Me.btnBackGarm.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.None
        Me.btnBackGarm.TabIndex = 521
        Me.btnBackGarm.Text = "X"
        Me.btnBackGarm.UseVisualStyleBackColor = False
        '
        'TxtQ10
        '
        Me.TxtQ10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ10.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.AllowHelp = False
        Me.TxtQ10.AllowsNegative = False
        Me.TxtQ10.AllowsSpaces = True
        Me.TxtQ10.AllowType = False
        Me.TxtQ10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ10.CharCase = True
        Me.TxtQ10.conStr = Nothing
        Me.TxtQ10.DecimalsPlaces = CType(0, Short)
        Me.TxtQ10.Enabled = False
        Me.TxtQ10.EnableHelpButton = False
        Me.TxtQ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ10.ForeColor = System.Drawing.Color.Black
        Me.TxtQ10.HasParentCntrl = True
        Me.TxtQ10.HelpFieldName = ""
        Me.TxtQ10.HelpImage = Nothing
        Me.TxtQ10.HelpKeyField = ""
        Me.TxtQ10.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ10.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.Location = New System.Drawing.Point(76, 316)
        Me.TxtQ10.MaxLength = 5
        Me.TxtQ10.MaxValue = 999999999999999.0R
        Me.TxtQ10.MinValue = 0.0R
        Me.TxtQ10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ10.Name = "TxtQ10"
        Me.TxtQ10.OpenHelpUp = False
        Me.TxtQ10.PinCode = False
        Me.TxtQ10.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ10.TabIndex = 406
        Me.TxtQ10.TableName = ""
        Me.TxtQ10.Text = "0"
        Me.TxtQ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ9
        '
        Me.TxtQ9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ9.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.AllowHelp = False
        Me.TxtQ9.AllowsNegative = False
        Me.TxtQ9.AllowsSpaces = True
        Me.TxtQ9.AllowType = False
        Me.TxtQ9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ9.CharCase = True
        Me.TxtQ9.conStr = Nothing
        Me.TxtQ9.DecimalsPlaces = CType(0, Short)
        Me.TxtQ9.Enabled = False
        Me.TxtQ9.EnableHelpButton = False
        Me.TxtQ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ9.ForeColor = System.Drawing.Color.Black
        Me.TxtQ9.HasParentCntrl = True
        Me.TxtQ9.HelpFieldName = ""
        Me.TxtQ9.HelpImage = Nothing
        Me.TxtQ9.HelpKeyField = ""
        Me.TxtQ9.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ9.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.Location = New System.Drawing.Point(76, 287)
        Me.TxtQ9.MaxLength = 5
        Me.TxtQ9.MaxValue = 999999999999999.0R
        Me.TxtQ9.MinValue = 0.0R
        Me.TxtQ9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ9.Name = "TxtQ9"
        Me.TxtQ9.OpenHelpUp = False
        Me.TxtQ9.PinCode = False
        Me.TxtQ9.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ9.TabIndex = 405
        Me.TxtQ9.TableName = ""
        Me.TxtQ9.Text = "0"
        Me.TxtQ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ8
        '
        Me.TxtQ8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.AllowHelp = False
        Me.TxtQ8.AllowsNegative = False
        Me.TxtQ8.AllowsSpaces = True
        Me.TxtQ8.AllowType = False
        Me.TxtQ8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ8.CharCase = True
        Me.TxtQ8.conStr = Nothing
        Me.TxtQ8.DecimalsPlaces = CType(0, Short)
        Me.TxtQ8.Enabled = False
        Me.TxtQ8.EnableHelpButton = False
        Me.TxtQ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ8.ForeColor = System.Drawing.Color.Black
        Me.TxtQ8.HasParentCntrl = True
        Me.TxtQ8.HelpFieldName = ""
        Me.TxtQ8.HelpImage = Nothing
        Me.TxtQ8.HelpKeyField = ""
        Me.TxtQ8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.Location = New System.Drawing.Point(76, 258)
        Me.TxtQ8.MaxLength = 5
        Me.TxtQ8.MaxValue = 999999999999999.0R
        Me.TxtQ8.MinValue = 0.0R
        Me.TxtQ8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ8.Name = "TxtQ8"
        Me.TxtQ8.OpenHelpUp = False
        Me.TxtQ8.PinCode = False
        Me.TxtQ8.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ8.TabIndex = 404
        Me.TxtQ8.TableName = ""
        Me.TxtQ8.Text = "0"
        Me.TxtQ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ7
        '
        Me.TxtQ7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.AllowHelp = False
        Me.TxtQ7.AllowsNegative = False
        Me.TxtQ7.AllowsSpaces = True
        Me.TxtQ7.AllowType = False
        Me.TxtQ7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ7.CharCase = True
        Me.TxtQ7.conStr = Nothing
        Me.TxtQ7.DecimalsPlaces = CType(0, Short)
        Me.TxtQ7.Enabled = False
        Me.TxtQ7.EnableHelpButton = False
        Me.TxtQ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ7.ForeColor = System.Drawing.Color.Black
        Me.TxtQ7.HasParentCntrl = True
        Me.TxtQ7.HelpFieldName = ""
        Me.TxtQ7.HelpImage = Nothing
        Me.TxtQ7.HelpKeyField = ""
        Me.TxtQ7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.Location = New System.Drawing.Point(76, 229)
        Me.TxtQ7.MaxLength = 5
        Me.TxtQ7.MaxValue = 999999999999999.0R
        Me.TxtQ7.MinValue = 0.0R
        Me.TxtQ7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ7.Name = "TxtQ7"
        Me.TxtQ7.OpenHelpUp = False
        Me.TxtQ7.PinCode = False
        Me.TxtQ7.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ7.TabIndex = 403
        Me.TxtQ7.TableName = ""
        Me.TxtQ7.Text = "0"
        Me.TxtQ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ6
        '
        Me.TxtQ6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.AllowHelp = False
        Me.TxtQ6.AllowsNegative = False
        Me.TxtQ6.AllowsSpaces = True
        Me.TxtQ6.AllowType = False
        Me.TxtQ6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ6.CharCase = True
        Me.TxtQ6.conStr = Nothing
        Me.TxtQ6.DecimalsPlaces = CType(0, Short)
        Me.TxtQ6.Enabled = False
        Me.TxtQ6.EnableHelpButton = False
        Me.TxtQ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ6.ForeColor = System.Drawing.Color.Black
        Me.TxtQ6.HasParentCntrl = True
        Me.TxtQ6.HelpFieldName = ""
        Me.TxtQ6.HelpImage = Nothing
        Me.TxtQ6.HelpKeyField = ""
        Me.TxtQ6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.Location = New System.Drawing.Point(76, 200)
        Me.TxtQ6.MaxLength = 5
        Me.TxtQ6.MaxValue = 999999999999999.0R
        Me.TxtQ6.MinValue = 0.0R
        Me.TxtQ6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ6.Name = "TxtQ6"
        Me.TxtQ6.OpenHelpUp = False
        Me.TxtQ6.PinCode = False
        Me.TxtQ6.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ6.TabIndex = 402
        Me.TxtQ6.TableName = ""
        Me.TxtQ6.Text = "0"
        Me.TxtQ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ5
        '
        Me.TxtQ5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.AllowHelp = False
        Me.TxtQ5.AllowsNegative = False
        Me.TxtQ5.AllowsSpaces = True
        Me.TxtQ5.AllowType = False
        Me.TxtQ5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ5.CharCase = True
        Me.TxtQ5.conStr = Nothing
        Me.TxtQ5.DecimalsPlaces = CType(0, Short)
        Me.TxtQ5.Enabled = False
        Me.TxtQ5.EnableHelpButton = False
        Me.TxtQ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ5.ForeColor = System.Drawing.Color.Black
        Me.TxtQ5.HasParentCntrl = True
        Me.TxtQ5.HelpFieldName = ""
        Me.TxtQ5.HelpImage = Nothing
        Me.TxtQ5.HelpKeyField = ""
        Me.TxtQ5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.Location = New System.Drawing.Point(76, 171)
        Me.TxtQ5.MaxLength = 5
        Me.TxtQ5.MaxValue = 999999999999999.0R
        Me.TxtQ5.MinValue = 0.0R
        Me.TxtQ5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ5.Name = "TxtQ5"
        Me.TxtQ5.OpenHelpUp = False
        Me.TxtQ5.PinCode = False
        Me.TxtQ5.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ5.TabIndex = 401
        Me.TxtQ5.TableName = ""
        Me.TxtQ5.Text = "0"
        Me.TxtQ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ4
        '
        Me.TxtQ4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.AllowHelp = False
        Me.TxtQ4.AllowsNegative = False
        Me.TxtQ4.AllowsSpaces = True
        Me.TxtQ4.AllowType = False
        Me.TxtQ4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ4.CharCase = True
        Me.TxtQ4.conStr = Nothing
        Me.TxtQ4.DecimalsPlaces = CType(0, Short)
        Me.TxtQ4.Enabled = False
        Me.TxtQ4.EnableHelpButton = False
        Me.TxtQ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ4.ForeColor = System.Drawing.Color.Black
        Me.TxtQ4.HasParentCntrl = True
        Me.TxtQ4.HelpFieldName = ""
        Me.TxtQ4.HelpImage = Nothing
        Me.TxtQ4.HelpKeyField = ""
        Me.TxtQ4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.Location = New System.Drawing.Point(76, 142)
        Me.TxtQ4.MaxLength = 5
        Me.TxtQ4.MaxValue = 999999999999999.0R
        Me.TxtQ4.MinValue = 0.0R
        Me.TxtQ4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ4.Name = "TxtQ4"
        Me.TxtQ4.OpenHelpUp = False
        Me.TxtQ4.PinCode = False
        Me.TxtQ4.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ4.TabIndex = 400
        Me.TxtQ4.TableName = ""
        Me.TxtQ4.Text = "0"
        Me.TxtQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ3
        '
        Me.TxtQ3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.AllowHelp = False
        Me.TxtQ3.AllowsNegative = False
        Me.TxtQ3.AllowsSpaces = True
        Me.TxtQ3.AllowType = False
        Me.TxtQ3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ3.CharCase = True
        Me.TxtQ3.conStr = Nothing
        Me.TxtQ3.DecimalsPlaces = CType(0, Short)
        Me.TxtQ3.Enabled = False
        Me.TxtQ3.EnableHelpButton = False
        Me.TxtQ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ3.ForeColor = System.Drawing.Color.Black
        Me.TxtQ3.HasParentCntrl = True
        Me.TxtQ3.HelpFieldName = ""
        Me.TxtQ3.HelpImage = Nothing
        Me.TxtQ3.HelpKeyField = ""
        Me.TxtQ3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.Location = New System.Drawing.Point(76, 113)
        Me.TxtQ3.MaxLength = 5
        Me.TxtQ3.MaxValue = 999999999999999.0R
        Me.TxtQ3.MinValue = 0.0R
        Me.TxtQ3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ3.Name = "TxtQ3"
        Me.TxtQ3.OpenHelpUp = False
        Me.TxtQ3.PinCode = False
        Me.TxtQ3.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ3.TabIndex = 399
        Me.TxtQ3.TableName = ""
        Me.TxtQ3.Text = "0"
        Me.TxtQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ2
        '
        Me.TxtQ2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.AllowHelp = False
        Me.TxtQ2.AllowsNegative = False
        Me.TxtQ2.AllowsSpaces = True
        Me.TxtQ2.AllowType = False
        Me.TxtQ2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ2.CharCase = True
        Me.TxtQ2.conStr = Nothing
        Me.TxtQ2.DecimalsPlaces = CType(0, Short)
        Me.TxtQ2.Enabled = False
        Me.TxtQ2.EnableHelpButton = False
        Me.TxtQ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ2.ForeColor = System.Drawing.Color.Black
        Me.TxtQ2.HasParentCntrl = True
        Me.TxtQ2.HelpFieldName = ""
        Me.TxtQ2.HelpImage = Nothing
        Me.TxtQ2.HelpKeyField = ""
        Me.TxtQ2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.Location = New System.Drawing.Point(76, 84)
        Me.TxtQ2.MaxLength = 5
        Me.TxtQ2.MaxValue = 999999999999999.0R
        Me.TxtQ2.MinValue = 0.0R
        Me.TxtQ2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ2.Name = "TxtQ2"
        Me.TxtQ2.OpenHelpUp = False
        Me.TxtQ2.PinCode = False
        Me.TxtQ2.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ2.TabIndex = 398
        Me.TxtQ2.TableName = ""
        Me.TxtQ2.Text = "0"
        Me.TxtQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ1
        '
        Me.TxtQ1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.AllowHelp = False
        Me.TxtQ1.AllowsNegative = False
        Me.TxtQ1.AllowsSpaces = True
        Me.TxtQ1.AllowType = False
        Me.TxtQ1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtQ1.CharCase = True
        Me.TxtQ1.conStr = Nothing
        Me.TxtQ1.DecimalsPlaces = CType(0, Short)
        Me.TxtQ1.Enabled = False
        Me.TxtQ1.EnableHelpButton = False
        Me.TxtQ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ1.ForeColor = System.Drawing.Color.Black
        Me.TxtQ1.HasParentCntrl = True
        Me.TxtQ1.HelpFieldName = ""
        Me.TxtQ1.HelpImage = Nothing
        Me.TxtQ1.HelpKeyField = ""
        Me.TxtQ1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.Location = New System.Drawing.Point(76, 55)
        Me.TxtQ1.MaxLength = 5
        Me.TxtQ1.MaxValue = 999999999999999.0R
        Me.TxtQ1.MinValue = 0.0R
        Me.TxtQ1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtQ1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.class
        Me.TxtQ1.Name = "TxtQ1"
        Me.TxtQ1.OpenHelpUp = False
        Me.TxtQ1.PinCode = False
        Me.TxtQ1.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ1.TabIndex = 397
        Me.TxtQ1.TableName = ""
        Me.TxtQ1.Text = "0"
        Me.TxtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGQ10
        '
        Me.LblGQ10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ10.Location = New System.Drawing.Point(29, 319)
        Me.LblGQ10.Name = "LblGQ10"
        Me.LblGQ10.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ10.TabIndex = 387
        Me.LblGQ10.Text = "Q-10"
        Me.LblGQ10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ9
        '
        Me.LblGQ9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ9.Location = New System.Drawing.Point(29, 290)
        Me.LblGQ9.Name = "LblGQ9"
        Me.LblGQ9.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ9.TabIndex = 385
        Me.LblGQ9.Text = "Q-9"
        Me.LblGQ9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ8
        '
        Me.LblGQ8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ8.Location = New System.Drawing.Point(29, 261)
        Me.LblGQ8.Name = "LblGQ8"
        Me.LblGQ8.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ8.TabIndex = 383
        Me.LblGQ8.Text = "Q-8"
        Me.LblGQ8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ7
        '
        Me.LblGQ7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ7.Location = New System.Drawing.Point(29, 232)
        Me.LblGQ7.Name = "LblGQ7"
        Me.LblGQ7.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ7.TabIndex = 381
        Me.LblGQ7.Text = "Q-7"
        Me.LblGQ7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ6
        '
        Me.LblGQ6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ6.Location = New System.Drawing.Point(29, 203)
        Me.LblGQ6.Name = "LblGQ6"
        Me.LblGQ6.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ6.TabIndex = 379
        Me.LblGQ6.Text = "Q-6"
        Me.LblGQ6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ5
        '
        Me.LblGQ5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ5.Location = New System.Drawing.Point(29, 174)
        Me.LblGQ5.Name = "LblGQ5"
        Me.LblGQ5.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ5.TabIndex = 377
        Me.LblGQ5.Text = "Q-5"
        Me.LblGQ5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ4
        '
        Me.LblGQ4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ4.Location = New System.Drawing.Point(29, 145)
        Me.LblGQ4.Name = "LblGQ4"
        Me.LblGQ4.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ4.TabIndex = 375
        Me.LblGQ4.Text = "Q-4"
        Me.LblGQ4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ3
        '
        Me.LblGQ3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ3.Location = New System.Drawing.Point(29, 116)
        Me.LblGQ3.Name = "LblGQ3"
        Me.LblGQ3.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ3.TabIndex = 373
        Me.LblGQ3.Text = "Q-3"
        Me.LblGQ3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ2
        '
        Me.LblGQ2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ2.Location = New System.Drawing.Point(29, 87)
        Me.LblGQ2.Name = "LblGQ2"
        Me.LblGQ2.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ2.TabIndex = 371
        Me.LblGQ2.Text = "Q-2"
        Me.LblGQ2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGQ1
        '
        Me.LblGQ1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ1.Location = New System.Drawing.Point(29, 58)
        Me.LblGQ1.Name = "LblGQ1"
        Me.LblGQ1.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ1.TabIndex = 369
        Me.LblGQ1.Text = "Q-1"
        Me.LblGQ1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSTitle
        '
        Me.LblSTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblSTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTitle.ForeColor = System.Drawing.Color.Black
        Me.LblSTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblSTitle.Name = "LblSTitle"
        Me.LblSTitle.Size = New System.Drawing.Size(146, 43)
        Me.LblSTitle.TabIndex = 522
        Me.LblSTitle.Text = "TITLE"
        Me.LblSTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPurcPrice
        '
        Me.PnlPurcPrice.BackColor = System.Drawing.Color.Snow
        Me.PnlPurcPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPurcPrice.Controls.Add(Me.BtnBackUPrice)
        Me.PnlPurcPrice.Controls.Add(Me.BtnUpdtPrice)
        Me.PnlPurcPrice.Controls.Add(Me.RdMaster)
        Me.PnlPurcPrice.Controls.Add(Me.RdLatest)
        Me.PnlPurcPrice.Controls.Add(Me.RdHighest)
        Me.PnlPurcPrice.Controls.Add(Me.Label8)
        Me.PnlPurcPrice.Controls.Add(Me.RdLowest)
        Me.PnlPurcPrice.Controls.Add(Me.RdAverage)
        Me.PnlPurcPrice.Location = New System.Drawing.Point(162, 202)
        Me.PnlPurcPrice.Name = "PnlPurcPrice"
        Me.PnlPurcPrice.Size = New System.Drawing.Size(476, 113)
        Me.PnlPurcPrice.TabIndex = 369
        Me.PnlPurcPrice.Visible = False
        '
        'BtnBackUPrice
        '
        Me.BtnBackUPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackUPrice.Location = New System.Drawing.Point(32, 71)
        Me.BtnBackUPrice.Name = "BtnBackUPrice"
        Me.BtnBackUPrice.Size = New System.Drawing.Size(88, 30)
        Me.BtnBackUPrice.TabIndex = 7
        Me.BtnBackUPrice.Text = "Esc. Back"
        Me.BtnBackUPrice.UseVisualStyleBackColor = False
        '
        'BtnUpdtPrice
        '
        Me.BtnUpdtPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUpdtPrice.Location = New System.Drawing.Point(334, 71)
        Me.BtnUpdtPrice.Name = "BtnUpdtPrice"
        Me.BtnUpdtPrice.Size = New System.Drawing.Size(110, 30)
        Me.BtnUpdtPrice.TabIndex = 6
        Me.BtnUpdtPrice.Text = "F6. Update Price"
        Me.BtnUpdtPrice.UseVisualStyleBackColor = False
        '
        'RdMaster
        '
        Me.RdMaster.AutoSize = True
        Me.RdMaster.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMaster.Location = New System.Drawing.Point(387, 41)
        Me.RdMaster.Name = "RdMaster"
        Me.RdMaster.Size = New System.Drawing.Size(62, 19)
        Me.RdMaster.TabIndex = 5
        Me.RdMaster.Text = "Master"
        Me.RdMaster.UseVisualStyleBackColor = True
        '
        'RdLatest
        '
        Me.RdLatest.AutoSize = True
        Me.RdLatest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLatest.Location = New System.Drawing.Point(291, 41)
        Me.RdLatest.Name = "RdLatest"
        Me.RdLatest.Size = New System.Drawing.Size(59, 19)
        Me.RdLatest.TabIndex = 4
        Me.RdLatest.Text = "Latest"
        Me.RdLatest.UseVisualStyleBackColor = True
        '
        'RdHighest
        '
        Me.RdHighest.AutoSize = True
        Me.RdHighest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdHighest.Location = New System.Drawing.Point(208, 41)
        Me.RdHighest.Name = "RdHighest"
        Me.RdHighest.Size = New System.Drawing.Size(68, 19)
        Me.RdHighest.TabIndex = 3
        Me.RdHighest.Text = "Highest"
        Me.RdHighest.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(474, 32)
        Me.Label8.TabIndex = 292
        Me.Label8.Text = "PURCHASE PRICE FOR BALANCE QUANTITY"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RdLowest
        '
        Me.RdLowest.AutoSize = True
        Me.RdLowest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLowest.Location = New System.Drawing.Point(123, 41)
        Me.RdLowest.Name = "RdLowest"
        Me.RdLowest.Size = New System.Drawing.Size(65, 19)
        Me.RdLowest.TabIndex = 2
        Me.RdLowest.Text = "Lowest"
        Me.RdLowest.UseVisualStyleBackColor = True
        '
        'RdAverage
        '
        Me.RdAverage.AutoSize = True
        Me.RdAverage.Checked = True
        Me.RdAverage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAverage.Location = New System.Drawing.Point(32, 41)
        Me.RdAverage.Name = "RdAverage"
        Me.RdAverage.Size = New System.Drawing.Size(69, 19)
        Me.RdAverage.TabIndex = 1
        Me.RdAverage.TabStop = True
        Me.RdAverage.Text = "Average"
        Me.RdAverage.UseVisualStyleBackColor = True
        '
        'GSubGoods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlPurcPrice)
        Me.Controls.Add(Me.PnlGarm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GSubGoods"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        Me.PnlPurcPrice.ResumeLayout(False)
        Me.PnlPurcPrice.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
