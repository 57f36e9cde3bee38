Imports oletax

''' <summary>
''' Each job as 001 starts it: oletax.txt names the option and the file, the form imports it into
''' 001's ADATA\GSMASTERS.MDB (account mode, assessee 12, AY 2024; a bulk run into each assessee's own
''' database) and logs it in itLog_AY_AssId.csv.
''' </summary>
Public Class JobTests
    Implements IDisposable
    Private ReadOnly T As New TestRun
    Private ReadOnly Data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    <Fact>
    Public Sub Form26ASTextOfTwoDeductorsFillsTdsdetAndTotals()
        T.Run("FORM26AS", Data & "\26AS.txt")
        Assert.Equal("3", T.Value("SELECT COUNT(*) FROM TDSDET WHERE CYEAR=2024 AND ASSID=12"))
        ' Section 192 is salary TDS (type 1); the bank's two 194A rows are type 2.
        Assert.Equal("EMPLOYER LTD|ABCD12345E|600000|60000", T.Value("SELECT NAME & '|' & tan & '|' & a1 & '|' & a3 FROM TDSDET WHERE type=1"))
        Assert.Equal("2", T.Value("SELECT COUNT(*) FROM TDSDET WHERE type=2 AND tan='WXYZ54321K'"))
        Assert.Equal("20230930", T.Value("SELECT MIN(dtpay1) FROM TDSDET WHERE type=2"))
        Assert.Equal("60000|2000|62000", T.Value("SELECT tds16 & '|' & tds16a & '|' & tottds FROM ATAX WHERE CYEAR=2024 AND ASSID=12"))
        Assert.Equal({"TEST ASSESSEE : ABCDE1234F : 01/02/1980"}, T.Messages)
        Assert.Contains("26ASTEXT,Y,", File.ReadAllText(T.Root & "\ITDATA\12\2024\itLog_2024_12.csv"))
    End Sub

    <Fact>
    Public Sub Form26ASImportAgainReplacesTheYearsRows()
        T.Run("FORM26AS", Data & "\26AS.txt")
        T.Run("FORM26AS", Data & "\26AS.txt")
        Assert.Equal("3", T.Value("SELECT COUNT(*) FROM TDSDET"))
        Assert.Equal("1", T.Value("SELECT COUNT(*) FROM ATAX"))
    End Sub

    <Fact>
    Public Sub Form26ASEndingAtLastRowKeepsLastDeductorAndDayUpTo12()
        ' The statement ends with the bank's last row, and its first row is dated 5 September.
        Dim xFile As String = T.Root & "\26AS.txt"
        File.WriteAllLines(xFile, File.ReadAllLines(Data & "\26AS.txt").Take(14).Select(Function(l) l.Replace("30-Sep-2023", "05-Sep-2023")))
        T.Run("FORM26AS", xFile)
        Assert.Equal("2|2000", T.Value("SELECT COUNT(*) & '|' & SUM(a3) FROM TDSDET WHERE type=2 AND tan='WXYZ54321K'"))
        Assert.Equal(New Date(2023, 9, 5), CDate(T.Value("SELECT dtpay FROM TDSDET WHERE type=2 AND a1=12000")))
    End Sub

    <Fact>
    Public Sub EncryptedAISJsonFillsTisAisMastAndDet()
        Dim xFile As String = T.Root & "\AIS.json"
        File.WriteAllText(xFile, TestRun.Encrypt(File.ReadAllText(Data & "\AIS.json"), TestRun.PAN.ToLower & "01021980"))
        T.Run("AISDATA", xFile)
        Assert.Equal("TDS-192|EMPLOYER LTD (ABCD12345E)|600000|2024|12", T.Value("SELECT InfCode & '|' & InfSrc & '|' & ProcVal & '|' & CYEAR & '|' & ASSID FROM TISAISMast WHERE TAFlag=2 AND OptFlag=1"))
        Assert.Equal("1|Q4(Jan-Mar)|600000|60000", T.Value("SELECT MTabid & '|' & InfDesc & '|' & RepVal & '|' & ProcVal FROM TISAISDet WHERE OptFlag=1"))
        ' A payment row has no master: it is kept with MTabid -1.
        Assert.Equal("-1|ADVANCE TAX|10000", T.Value("SELECT MTabid & '|' & InfDesc & '|' & RepVal FROM TISAISDet WHERE OptFlag=3"))
        Assert.True(File.Exists(T.Root & "\AIS_d.json"))
    End Sub

    <Fact>
    Public Sub TISJsonGivesMasterWithItsDetail()
        T.Run("TISDATA", Data & "\TIS.json")
        Assert.Equal("Salary|600000", T.Value("SELECT InfCate & '|' & ProcVal FROM TISAISMast WHERE OptFlag=7"))
        Assert.Equal("TDS-192|EMPLOYER LTD|600000", T.Value("SELECT PartNM & '|' & InfSrc & '|' & DeriVal FROM TISAISDet WHERE OptFlag=7 AND MTabid=1"))
    End Sub

    <Fact>
    Public Sub ReturnStatusWritesCsvAndUpdatesReturnDet()
        T.Run("RETURNSTATUS", Data & "\Returns.json")
        Dim xCsv() As String = File.ReadAllLines(T.Root & "\ITDATA\12\ITDetail_" & TestRun.PAN & "_1_12.csv")
        Assert.Equal(3, xCsv.Length)
        Assert.StartsWith("ABCDE1234F, 2024, 1, ", xCsv(1))
        Assert.Contains("123456789012345, ITR Processed, Processed", xCsv(1))
        ' The activity file of AY 2024 says the return was e-verified by EVC (code 2); its original
        ' return is also kept as the previous submission.
        Assert.Equal("123456789012345|ITR 1|2|123456789012345", T.Value("SELECT RetAckNo & '|' & ITRNO & '|' & RetThrough & '|' & PrevRecNo FROM RETURNDET WHERE AssId=12"))
    End Sub

    <Fact>
    Public Sub ITRVPdfIsSavedWithoutItsPassword()
        Dim xPass() As Byte = Text.Encoding.ASCII.GetBytes(TestRun.PAN.ToLower & "01021980")
        Dim xFile As String = T.Root & "\ITRV.pdf"
        Using xOut As New FileStream(xFile, FileMode.Create)
            Dim xDoc As New iTextSharp.text.Document
            iTextSharp.text.pdf.PdfWriter.GetInstance(xDoc, xOut).SetEncryption(xPass, xPass, iTextSharp.text.pdf.PdfWriter.AllowPrinting, iTextSharp.text.pdf.PdfWriter.STANDARD_ENCRYPTION_128)
            xDoc.Open()
            xDoc.Add(New iTextSharp.text.Paragraph("ITR-V"))
            xDoc.Close()
        End Using
        T.Run("ITRV", xFile)
        Dim xReader As New iTextSharp.text.pdf.PdfReader(T.Root & "\ITDATA\12\2024\ABCDE1234F_2024_ITRV.pdf")
        Assert.False(xReader.IsEncrypted)
        Assert.Equal(1, xReader.NumberOfPages)
        Assert.Contains("ITRV,Y,", File.ReadAllText(T.Root & "\ITDATA\12\2024\itLog_2024_12.csv"))
    End Sub

    <Fact>
    Public Sub BulkFileRunsEveryAssesseeIntoHisOwnDatabase()
        ' 001's bulk call: ITO\oletax.exe M 0 "AY" with one record per assessee in UPDTFILE\oletax.txt.
        Dim xBin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim xText As String = ""
        For Each xId As String In {"12", "13"}
            Directory.CreateDirectory(T.Root & "\DATA\2023\" & xId)
            File.Copy(T.Root & "\ADATA\GSMASTERS.MDB", T.Root & "\DATA\2023\" & xId & "\ASSDATA.mdb")
            For Each xLine As String In {"1", TestRun.PAN, "pw", xId, TestRun.PAN, "NAME " & xId, "1", TestRun.DOB, "TISDATA", "N", "Y", Data & "\TIS.json", ""}
                xText &= TestRun.Enc(xLine) & vbCrLf
            Next
            xText &= "<end>"
        Next
        Directory.CreateDirectory(T.Root & "\UPDTFILE")
        File.WriteAllText(T.Root & "\UPDTFILE\oletax.txt", xText)
        File.WriteAllText(xBin & "\SoftPath.Tax", T.Root)
        File.WriteAllText(xBin & "\itportal.txt", "http://127.0.0.1:9/")
        Try
            Dim xInfo As New ProcessStartInfo("mono", """" & Path.Combine(xBin, "oletax.exe") & """ M 0 ""2024""") With {.UseShellExecute = False}
            xInfo.EnvironmentVariables("LANG") = "en_GB.UTF-8"
            Using xProc As Process = Process.Start(xInfo)
                Assert.True(xProc.WaitForExit(60000))
            End Using
        Finally
            File.Delete(xBin & "\SoftPath.Tax")
            File.Delete(xBin & "\itportal.txt")
        End Try
        For Each xId As String In {"12", "13"}
            Tool.StructY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & T.Root & "\DATA\2023\" & xId & "\ASSDATA.mdb")
            Assert.Equal("Salary|1", T.Value("SELECT InfCate & '|' & COUNT(*) FROM TISAISMast WHERE OptFlag=7"))
            Assert.Contains("TISJSON,Y,", File.ReadAllText(T.Root & "\ITDATA\" & xId & "\2024\itLog_2024_" & xId & ".csv"))
        Next
    End Sub

    <Fact>
    Public Sub WrongArgumentCountEndsWithoutReadingOletaxTxt()
        Dim xExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "oletax.exe")
        Dim xInfo As New ProcessStartInfo("mono", """" & xExe & """ S 12") With {.UseShellExecute = False}
        Using xProc As Process = Process.Start(xInfo)
            Assert.True(xProc.WaitForExit(60000))
            Assert.Equal(0, xProc.ExitCode)
        End Using
        Assert.False(Directory.Exists(Path.GetDirectoryName(xExe) & "\ITDATA"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tool.StructY.CloseConnection(Tool.StructY)
        Directory.Delete(T.Root, True)
    End Sub
End Class
