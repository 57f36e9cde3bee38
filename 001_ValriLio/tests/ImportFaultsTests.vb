Imports ValriLio

''' <summary>
''' Faults of the imports and of the income-tax online forms on good input, each through
''' the form as MDISAcc opens it, on a company year the test makes. The online tool oletax.exe is
''' started as 001 starts it, from the folder of the program, with no portal (itportal.txt: nothing answers).
''' </summary>
Public Class ImportFaultsTests
    Inherits OnlineCompany

    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>The assessee's income-tax details on the company, and GSMASTERS.MDB open as Login opens it.</summary>
    Private Sub ItAssessee()
        Tool.DBQuery(Tool.structM.Con, "UPDATE COMPANY SET ITCA='AAAPA1234A',ITPASS='itpass',DOBT='01/01/1980',ITSTATUS='Individual' WHERE SRNO=1", False)
        Tool.SetCompArr(1)
        GSTOLModule.MAINUPDTPATH = Path.Combine(Root, "UPDTFILE")
        Tool.structCQ.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\GSMASTERS.mdb")
    End Sub

    ''' <summary>Runs Job with oletax.exe in the program's folder (LanFilePath), as the build puts it beside ValriLio.exe.</summary>
    Private Sub WithOletax(ByVal Job As Action)
        For Each Name As String In {"oletax.exe", "oletax.exe.config", "mySWTOOL.dll", "Newtonsoft.Json.dll", "Mono.Data.Sqlite.dll", "iTextSharp.LGPLv2.Core.dll", "iTextSharpBridge.dll", "BouncyCastle.Cryptography.dll"}
            If File.Exists(Path.Combine(Bin, Name)) Then File.Copy(Path.Combine(Bin, Name), Path.Combine(Root, Name))
        Next
        File.WriteAllText(Path.Combine(Root, "itportal.txt"), "http://127.0.0.1:9/")
        ' The culture of the README's start, which oletax.exe takes from 001's environment.
        Environment.SetEnvironmentVariable("LANG", "en_GB.UTF-8")
        Try
            Job()
        Finally
            Tool.CloseProcessAll("oletax")
            Tool.structCQ.Con.Close()
        End Try
    End Sub

    ''' <summary>AIS / TIS (MDISAcc's menu), assessment year 2024-25: a TIS JSON file imported through oletax.exe.</summary>
    Private Function ImportTis() As FrmTISAIS
        Dim Json As String = Path.Combine(Root, "TIS.json")
        File.WriteAllText(Json, "{'data':{'jsonData':{'partB':{'sections':[{'elements':[{'title':'Salary','l3':{'columnData':[['Salary','600000','600000']]}," &
                                "'l2':{'columnData':[['TDS-192','Salary','EMPLOYER LTD','Gross','600000','600000','600000']]}}]}]}}}}".Replace("'", Chr(34)))
        Main.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.PerformClick()
        Dim Frm As FrmTISAIS = Global.My.MyProject.Forms.FrmTISAIS
        Frm.cboAssYear.Text = "2024-25"
        Frm.btnProceedAY.PerformClick()
        Frm.BtnAISImport.PerformClick()
        Frm.RdTIS.Checked = True
        Frm.txtPath.Text = Json
        Frm.BtnImport.PerformClick()
        Return Frm
    End Function

    <Fact>
    Public Sub TisImport_FillsOnLineITParaFromOletaxLog()
        ItAssessee()
        WithOletax(Sub()
                       Dim Frm As FrmTISAIS = ImportTis()
                       Dim Log As String = Path.Combine(Root, "ITDATA", "1", "2024", "itLog_2024_1.csv")
                       Assert.True(File.Exists(Log), String.Join(" | ", Directory.GetFiles(Root, "*", SearchOption.AllDirectories)))
                       ' oletax.exe wrote the TIS into the GSMASTERS.MDB that 001 keeps and reads.
                       Assert.Equal(1.0, Num(Tool.structCQ, "SELECT COUNT(*) FROM TISAISMast WHERE CYEAR=2024 AND ASSID=1 AND OPTFLAG=" & OnLineITPara.TIS_DETAIL))
                       Assert.Equal(Path.Combine(Root, "TIS.json"), OnLineITPara.oFPathArr(OnLineITPara.OTISJSONPATH))
                       Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), OnLineITPara.oFDateArr(OnLineITPara.OTISJSONPATH))
                       Frm.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ReturnDetProceed_ShowsTheDateOfEachCollectedItem()
        ItAssessee()
        WithOletax(Sub()
                       ImportTis().Close()
                       Main.ONLINEDATACOLLECTIONToolStripMenuItem.PerformClick()
                       Dim Frm As FrmReturnDet = Global.My.MyProject.Forms.FrmReturnDet
                       Frm.cboAssYear.Text = "2024-25"
                       Frm.btnProceedAY.PerformClick()
                       Assert.True(Frm.pnlOLTool.Visible)
                       Assert.True(Frm.lblTISDatad.Visible And Frm.btnTISData.Visible)
                       Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), Frm.lblTISDatad.Text)
                       ' Nothing else was collected.
                       Assert.False(Frm.lblRSd.Visible Or Frm.btnITRV.Visible)
                       Frm.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub AdvanceTaxProceed_LoadsTheYearsTaxAndPad()
        ItAssessee()
        ' The year's totals and one advance-tax instalment (type 4, paid 10/09/2023), as oletax.exe saves Form 26AS.
        Tool.DBQuery(Tool.structCQ.Con, "INSERT INTO ATAX (TABID,CYEAR,ASSID,TDS16,TDS16A,TCS27D,TOTTDS,UTOTATX,PRESAT) VALUES (1,2024,1,60000,2000,0,62000,15000,0)", False)
        Tool.DBQuery(Tool.structCQ.Con, "INSERT INTO TDSDET (TABID,CYEAR,ASSID,TYPE,A1,DTPAY1,BSRCD,CHNO) VALUES (1,2024,1,4,15000,'20230910','0510001','00042')", False)
        Try
            Main.FORM26ASToolStripMenuItem.PerformClick()
            Dim Frm As FrmAdvncTax = Global.My.MyProject.Forms.FrmAdvncTax
            Frm.cboAssYear.Text = "2024-25"
            Frm.btnProceedAY.PerformClick()
            Assert.True(Frm.pnlMain.Visible)
            Assert.Equal("60000", Frm.txtT16.Text)
            Assert.Equal("62000", Frm.lblTotTds.Text)
            ' F6: the advance-tax pad lists the instalment in its period (16/06 to 15/09).
            Frm.btnTadvTxF5.PerformClick()
            Assert.True(Frm.pnlAdvTxPad.Visible)
            Assert.Equal(1, Frm.dg2.Rows.Count)
            Assert.Equal("15000", Frm.lblU159.Text)
            Frm.Close()
        Finally
            Tool.structCQ.Con.Close()
        End Try
    End Sub
End Class
