Imports ValriLio

''' <summary>
''' Faults of the imports and of the income-tax online forms on good input (issue 23), each through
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
End Class
