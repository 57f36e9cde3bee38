Imports ValriLio

''' <summary>
''' Through the forms as MDISAcc opens them on a company year the test makes: a quoted
''' amount with thousands in a master import, and the wait for oletax.exe, which runs under Mono as
''' mono-sgen, not under its own name.
''' </summary>
Public Class ImportWaitTests
    Inherits OnlineCompany

    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub SupplierSheet_QuotedThousandsGiveTheOpeningBalance()
        Dim Csv As String = Path.Combine(Root, "suppliers.csv")
        File.WriteAllLines(Csv, {"NAME,OPENING", "KAPPA METALS,""2,750.50"""})
        Main.IMPORTSUPPLIERMASTERToolStripMenuItem.PerformClick()
        Dim Frm As GImport = Global.My.MyProject.Forms.GImport
        ' The layout (GImport's Format button): name 1, opening balance 2.
        Frm.BtnFormat.PerformClick()
        Dim Fmt As ImpFormat = Global.My.MyProject.Forms.ImpFormat
        SaveLayout(Fmt, "SUPPLIER SHEET", {New Object() {Fmt.ChkcsName, Fmt.TxtcsName, 1}, New Object() {Fmt.chkPOpBal, Fmt.txtPOpBal, 2}})
        Frm.CboFormat.SelectedIndex = Frm.CboFormat.FindString("SUPPLIER SHEET")
        Frm.TxtIPath.Text = Csv
        Frm.TxtRStart.Text = "2"
        Dialogs.Yes.Add("start Import Process")
        Frm.BtnProceed.PerformClick()
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.Equal(2750.5, Num(Tool.structY, "SELECT OPBAL FROM BALANCE WHERE PARTYNM='KAPPA METALS'"))
    End Sub

    <Fact>
    Public Sub ReturnDetCollection_ShowsTheDatesOfWhatOletaxCollected()
        ' The assessee's income-tax details on the company, and GSMASTERS.MDB open as Login opens it.
        Tool.DBQuery(Tool.structM.Con, "UPDATE COMPANY SET ITCA='AAAPA1234A',ITPASS='itpass',DOBT='01/01/1980',ITSTATUS='Individual' WHERE SRNO=1", False)
        Tool.SetCompArr(1)
        GSTOLModule.MAINUPDTPATH = Path.Combine(Root, "UPDTFILE")
        Tool.structCQ.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\GSMASTERS.mdb")
        ' oletax.exe in the program's folder (LanFilePath), as the build puts it beside ValriLio.exe.
        For Each Name As String In {"oletax.exe", "oletax.exe.config", "mySWTOOL.dll", "Newtonsoft.Json.dll", "Mono.Data.Sqlite.dll", "iTextSharp.LGPLv2.Core.dll", "iTextSharpBridge.dll", "BouncyCastle.Cryptography.dll"}
            If File.Exists(Path.Combine(Bin, Name)) Then File.Copy(Path.Combine(Bin, Name), Path.Combine(Root, Name))
        Next
        ' The portal: stubs/Portal on a free port of this machine answers the login, the TIS and the profile from its folder.
        Dim Site As String = Path.Combine(Root, "portal", "iec")
        Directory.CreateDirectory(Site)
        File.WriteAllText(Path.Combine(Site, "LOGIN"), "{}")
        File.WriteAllText(Path.Combine(Site, "TISDATA"), ("{'data':{'jsonData':{'partB':{'sections':[{'elements':[{'title':'Salary','l3':{'columnData':[['Salary','600000','600000']]}," &
                          "'l2':{'columnData':[['TDS-192','Salary','EMPLOYER LTD','Gross','600000','600000','600000']]}}]}]}}}}").Replace("'", Chr(34)))
        File.WriteAllText(Path.Combine(Site, "ASSPROFILE"), "{""pan"":""AAAPA1234A""}")
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port As Integer = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Dim Url As String = "http://localhost:" & Port & "/"
        Free.Stop()
        File.WriteAllText(Path.Combine(Root, "itportal.txt"), Url & "iec/")
        Dim Portal As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(Path.Combine(Bin, "PortalStandIn.exe"), """" & Path.Combine(Root, "portal") & """ " & Url) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' It says so once it listens.
        Portal.StandardOutput.ReadLine()
        ' Another caller keeps the portal busy for 3 seconds, as the real one can be slow: it answers
        ' one call at a time, and this upload's body comes late.
        Dim Busy As New Net.Sockets.TcpClient
        Busy.Connect(Net.IPAddress.Loopback, Port)
        Dim Head As Byte() = Text.Encoding.ASCII.GetBytes("POST /busy HTTP/1.1" & vbCrLf & "Host: localhost" & vbCrLf & "Content-Length: 1" & vbCrLf & vbCrLf)
        Busy.GetStream.Write(Head, 0, Head.Length)
        Dim Late As New Threading.Thread(Sub()
                                             Threading.Thread.Sleep(3000)
                                             Busy.GetStream.WriteByte(65)
                                         End Sub)
        Late.Start()
        ' The culture of the README's start, which oletax.exe takes from 001's environment.
        Environment.SetEnvironmentVariable("LANG", "en_GB.UTF-8")
        Try
            Main.ONLINEDATACOLLECTIONToolStripMenuItem.PerformClick()
            Dim Frm As FrmReturnDet = Global.My.MyProject.Forms.FrmReturnDet
            Frm.cboAssYear.Text = "2024-25"
            Frm.btnProceedAY.PerformClick()
            Assert.False(Frm.lblTISDatad.Visible Or Frm.lblProfiled.Visible)
            Frm.chkOptTISText.Checked = True : Frm.chkOptProfile.Checked = True
            Frm.btnDirectDataCollection.PerformClick()
            Assert.True(Frm.lblTISDatad.Visible And Frm.lblProfiled.Visible)
            Assert.Equal({Date.Today.ToString("dd/MM/yyyy"), Date.Today.ToString("dd/MM/yyyy")}, {Frm.lblTISDatad.Text, Frm.lblProfiled.Text})
            ' Nothing else was collected.
            Assert.False(Frm.lblRSd.Visible Or Frm.lblItrVd.Visible Or Frm.lbl26ASDatad.Visible)
            Frm.Close()
        Finally
            Late.Join() : Busy.Close()
            Portal.Kill()
            Tool.structCQ.Con.Close()
        End Try
    End Sub
End Class
