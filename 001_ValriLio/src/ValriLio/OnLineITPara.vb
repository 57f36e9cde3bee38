' Links one client's tax-return work to external tools and to PDF files kept per client and year
' under LanFilePath\ITDATA\AssId\AssYear. CallITReTOOL and ExtractAISJson pass the current
' client's globals (ASSPAN, ASSNAME, AssYear and others) to separate executables as one quoted
' argument string. GetAssMastDataITRet refills those globals from the ASSESSEE table, so it must
' run first for a newly chosen client. GetITRVFile and ViewAISPdfFile let the user pick a PDF or
' zip, and ExtractITRV or ExtractAIS then write a copy of it page by page through iTextSharp. The
' shared DestPDFFile and XTracPDFFlag carry the target path and the outcome of the last extraction
' between these methods, so the order of calls matters.
Imports mySWTOOL
Imports myGTOOL.ITSWTool
Imports System.IO
Namespace ValriLio
Module OnLineITPara

    ''' <summary>
    ''' TISDATA/AISDATA and AISSUMMARY/AISDETAIL share the values 1 and 2. ViewAISPdfFile treats
    ''' flag 1 as TIS and any other flag as AIS, and ExtractAISJson always sends AISDETAIL.
    ''' </summary>
    Public Const TISDATA As Integer = 1
    Public Const AISDATA As Integer = 2
    Public Const AISSUMMARY As Integer = 1
    Public Const AISDETAIL As Integer = 2
    ' Sections of the AIS (OPTFLAG of TISAISMast / TISAISDet), as oletax.exe writes them.
    Public Const AIS_TDSTCS As Integer = 1
    Public Const AIS_SFT As Integer = 2
    Public Const AIS_PAYMENTOFTAXES As Integer = 3
    Public Const AIS_DEMAND As Integer = 4
    Public Const AIS_REFUND As Integer = 5
    Public Const AIS_OTHERINFO As Integer = 6
    Public Const TIS_DETAIL As Integer = 7
    ''' <summary>
    ''' A module field initializer runs once, on the module's first use, so AssId keeps that
    ''' CompanyID value until code assigns it again. CallITReTOOL launches nothing while AssId is 0
    ''' or less.
    ''' </summary>
    Public AssId As Integer = CompanyID

    ''' <summary>
    ''' These are the caller options for CallITReTOOL. O_UPLOADXML, O_LOGIN, O_EVERIFY, O_PAYMENT
    ''' and T_PAYMENT each map to a call-from code and forward CallFromData; the others send an
    ''' empty code and a blank data field.
    ''' </summary>
    Public Const O_DIRECTTOOL As Integer = 1
    Public Const O_UPLOADXML As Integer = 2
    Public Const O_CALLFROMTDS As Integer = 3
    Public Const O_LOGIN As Integer = 4
    Public Const O_EVERIFY As Integer = 5
    Public Const O_PROFILE As Integer = 6
    Public Const O_PAYMENT As Integer = 7
    Public Const T_PAYMENT As Integer = 8
    Public XTracPDFFlag As Boolean = True


    ''' <summary>
    ''' These index the fourteen slots of oFPathArr, oFDateArr and oFTimeArr. Some are also used as
    ''' plain numbers: OTISJSONPATH as a log row, and OAISJSONPATH and OTISPDFPATH as string
    ''' positions and as a wait limit.
    ''' </summary>
    Public Const OITRVPATH As Integer = 0
    Public Const OITRFPATH As Integer = 1
    Public Const OIXMLPATH As Integer = 2
    Public Const O26PDFPATH As Integer = 3
    Public Const O26ZIPPATH As Integer = 4
    Public Const ORETSMPATH As Integer = 5
    Public Const ORETHSPATH As Integer = 6
    Public Const OPROFLPATH As Integer = 7
    Public Const ORCPTPATH As Integer = 8
    Public Const OAISPDFPATH As Integer = 9
    Public Const OAISJSONPATH As Integer = 10
    Public Const OTISPDFPATH As Integer = 11
    Public Const OTISJSONPATH As Integer = 12
    Public Const OORDERPDFPATH As Integer = 13

    Public oFPathArr(13) As String
    Public oFDateArr(13) As String
    Public oFTimeArr(13) As String
    Public DestPDFFile As String = ""

    ''' <summary>
    ''' Builds a single argument for the external return tool. Fields are joined with
    ''' quote-space-quote, and the whole string is wrapped in one more pair of quotes, so the tool
    ''' receives each field as a separate quoted argument. The order is fixed: seven client fields;
    ''' the PDF, HTML, Excel and log folders; return type 2, open flag, call-from code, start flag
    ''' 0, area 1, area flag; the literal True; and last, CallFromData.
    ''' </summary>
    Sub CallITReTOOL(ByVal CallFromOption As Integer, ByVal CallFromData As String)
        Dim LogFilePath As String = LanFilePath & "\ITDATA"
        Dim xPDFPath As String = PDFPath
        Dim xExcelPath As String = ExcelPath
        Dim xRPADIRPath As String = HtmPath
        Dim xOpenFlag As Boolean = False
        Dim xAreaFlag As Boolean = False
        Dim xAssArea As Integer = 1
        ' When an override text file exists, its trimmed content replaces the default folder. A
        ' read failure is swallowed and the default taken from the globals stays.
        Try
            If My.Computer.FileSystem.FileExists(EXEPATH & "\pdfpath.txt") Then
                xPDFPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\pdfpath.txt").Trim()
            End If
        Catch
        End Try
        Try
            If My.Computer.FileSystem.FileExists(EXEPATH & "\wpath.txt") Then
                xExcelPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\wpath.txt").Trim()
            End If
        Catch
        End Try
        Try
            If My.Computer.FileSystem.FileExists(EXEPATH & "\htmlpath.txt") Then
                xRPADIRPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\htmlpath.txt").Trim()
            End If
        Catch
        End Try
        Try
            If Not My.Computer.FileSystem.DirectoryExists(LogFilePath) Then My.Computer.FileSystem.CreateDirectory(LogFilePath)
        Catch
        End Try
        ' Day and month are padded to two digits, which gives a ddMMyyyy stamp for the daily log
        ' name.
        Dim xCDDate As String = System.DateTime.Now.Day.ToString.PadLeft(2, "0"c) & System.DateTime.Now.Month.ToString.PadLeft(2, "0"c) & System.DateTime.Now.Year
        Dim xLFileName As String = LogFilePath & "\itLog_" & xCDDate & ".csv"
        If AssId > 0 Then
            Dim xRetType As Integer = 2
            Dim xExpStartFlag As Integer = 0
            Dim xCallFromStr As String = ""
            If CallFromOption = O_UPLOADXML Then
                xCallFromStr = "8"
            ElseIf CallFromOption = O_LOGIN Then
                xCallFromStr = "12"
            ElseIf CallFromOption = O_EVERIFY Then
                xCallFromStr = "13"
            ElseIf CallFromOption = O_PAYMENT Then
                xCallFromStr = "17"
            ElseIf CallFromOption = T_PAYMENT Then
                xCallFromStr = "18"
            End If
            Dim CollectStr As String = ""
            ' For T_PAYMENT, the tan and passwd15GH columns of the client's Assessee row take the
            ' slots where other options send ASSPAN and ASSITPASSWORD. If the lookup throws, those
            ' two slots go out empty.
            If CallFromOption = T_PAYMENT Then
                Dim xTanNo As String = ""
                Dim xLoginPIN As String = ""
                Dim xFYear As String = AssYear
                Try
                    xTanNo = GetValue(structM.Con, "SELECT tan FROM Assessee WHERE Tabid=" & AssId, False)
                    xLoginPIN = GetValue(structM.Con, "SELECT passwd15GH FROM Assessee WHERE Tabid=" & AssId, False)
                Catch
                End Try
                CollectStr &= xTanNo & Chr(34) & " " & Chr(34)
                CollectStr &= xLoginPIN & Chr(34) & " " & Chr(34)
                CollectStr &= ASSDOB & Chr(34) & " " & Chr(34)
                CollectStr &= ASSNAME & Chr(34) & " " & Chr(34)
                CollectStr &= ASSSTATUS & Chr(34) & " " & Chr(34)
                CollectStr &= xFYear & Chr(34) & " " & Chr(34)
                CollectStr &= AssId & Chr(34) & " " & Chr(34)
            Else
                CollectStr &= ASSPAN & Chr(34) & " " & Chr(34)
                CollectStr &= ASSITPASSWORD & Chr(34) & " " & Chr(34)
                CollectStr &= ASSDOB & Chr(34) & " " & Chr(34)
                CollectStr &= ASSNAME & Chr(34) & " " & Chr(34)
                CollectStr &= ASSSTATUS & Chr(34) & " " & Chr(34)
                CollectStr &= AssYear & Chr(34) & " " & Chr(34)
                CollectStr &= AssId & Chr(34) & " " & Chr(34)
            End If
            ' Booleans concatenated here become the text True or False, and numbers become their
            ' decimal text.
            CollectStr &= xPDFPath & Chr(34) & " " & Chr(34)
            CollectStr &= xRPADIRPath & Chr(34) & " " & Chr(34)
            CollectStr &= xExcelPath & Chr(34) & " " & Chr(34)
            CollectStr &= LogFilePath & Chr(34) & " " & Chr(34)
            CollectStr &= xRetType & Chr(34) & " " & Chr(34)
            CollectStr &= xOpenFlag & Chr(34) & " " & Chr(34)
            CollectStr &= xCallFromStr & Chr(34) & " " & Chr(34)
            CollectStr &= xExpStartFlag & Chr(34) & " " & Chr(34)
            CollectStr &= xAssArea & Chr(34) & " " & Chr(34)
            CollectStr &= xAreaFlag & Chr(34) & " " & Chr(34)
            ' For the five mapped options, the last field is CallFromData as given. For the other
            ' options, a space-only field is sent in its place.
            If CallFromOption = O_UPLOADXML Then
                CollectStr &= "True" & Chr(34) & " " & Chr(34) & CallFromData
            ElseIf CallFromOption = O_LOGIN Or CallFromOption = O_EVERIFY Or CallFromOption = O_PAYMENT Or CallFromOption = T_PAYMENT Then
                CollectStr &= "True" & Chr(34) & " " & Chr(34) & CallFromData
            Else
                CollectStr &= "True" & Chr(34) & " " & Chr(34) & " " & Chr(34)
            End If

            ' Process.Start does not wait, so control returns as soon as the tool starts. Nothing
            ' happens when the executable is absent.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ITO\ITReturnTool.exe") Then
                Process.Start(Application.StartupPath & "\ITO\ITReturnTool.exe", Chr(34) & CollectStr & Chr(34))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the client's TIS PDF (xFlag 1) or AIS PDF (any other flag; 0 becomes AISDETAIL). It
    ''' first looks up the file's path in the client's per-year log CSV; otherwise the user picks a
    ''' file, which ExtractAIS rewrites and which is then recorded back into the log. Returns True
    ''' only when a file was opened, so cancelling the dialog or a missing file leaves it False.
    ''' </summary>
    Public Function ViewAISPdfFile(ByVal xAssid As Integer, ByVal xAssName As String, ByVal xAssDob As String, ByVal xAssPAN As String, ByVal xFlag As Integer) As Boolean
        Dim xFilePath As String = ""
        Dim xDtStr As String = xAssDob.Replace("/", "").Replace("-", "").Replace(".", "")
        Dim srnoFlag As Integer = 0, xpath As String = "", xLFileName As String = ""
        Dim xStr As String = "", xSpStr() As String
        Dim xFileDate As String = "", xFileTime As String = "", xPdfPath As String = ""
        If xFlag = 0 Then xFlag = AISDETAIL
        xpath = LanFilePath & "\ITDATA\" & xAssid & "\" & AssYear
        xLFileName = xpath & "\itLog_" & AssYear & "_" & xAssid & ".csv"
        If xLFileName <> "" Then
            If My.Computer.FileSystem.FileExists(xLFileName) Then
                If My.Computer.FileSystem.FileExists(xLFileName) Then
                    xStr = My.Computer.FileSystem.ReadAllText(xLFileName)
                    ' Rows are split on carriage return only, so every row after the first starts
                    ' with a line feed. Only columns 2, 3 and 4 (date, time, path) are read, and
                    ' that leading character sits in column 0.
                    xSpStr = xStr.Split(Chr(13))
                    If xSpStr.Length > 1 Then
                        Try
                            ' The TIS entry is row 14 and the AIS entry is row OTISJSONPATH, which
                            ' is 12. A log with too few rows or columns throws here, the path
                            ' stays empty, and the file dialog follows.
                            If xFlag = 1 Then
                                xPdfPath = xSpStr(14).Split(",")(4)
                                xFileDate = xSpStr(14).Split(",")(2)
                                xFileTime = xSpStr(14).Split(",")(3)
                            Else
                                xPdfPath = xSpStr(OTISJSONPATH).Split(",")(4)
                                xFileDate = xSpStr(OTISJSONPATH).Split(",")(2)
                                xFileTime = xSpStr(OTISJSONPATH).Split(",")(3)
                            End If
                        Catch
                        End Try
                    End If
                End If
            End If
        End If
        ' The dialog opens when no path was logged or the logged file no longer exists.
        If xPdfPath.Trim = "" Or Not My.Computer.FileSystem.FileExists(xPdfPath) Then
            Dim xOpenFileDialog As New OpenFileDialog
            xOpenFileDialog.Title = "Select " & IIf(xFlag = 1, "TIS", "AIS") & " PDF File for " & xAssName & " (AY " & AssYear & "-" & AssYear + 1 & ")"
            xOpenFileDialog.Filter = IIf(xFlag = 1, "TIS", "AIS") & " File (*.pdf)|*.pdf|PDF Files (*.pdf)|*.pdf|All Files(*.*)|*.*"
            xOpenFileDialog.FilterIndex = 0
            xOpenFileDialog.Multiselect = False
            xOpenFileDialog.RestoreDirectory = True
            xOpenFileDialog.InitialDirectory = xpath
            If xOpenFileDialog.ShowDialog() <> DialogResult.Cancel Then
                ' The picked file goes into slot OTISPDFPATH (11) for TIS or slot OAISPDFPATH (9)
                ' for AIS of the shared arrays.
                Dim xCnt As Integer = IIf(xFlag = 1, OTISPDFPATH, OAISPDFPATH)
                oFPathArr(xCnt) = xOpenFileDialog.FileName
                If My.Computer.FileSystem.FileExists(oFPathArr(xCnt)) Then
                    ' The password is ASSPAN in lowercase followed by the date of birth with '/',
                    ' '-' and '.' removed. ExtractAIS overwrites the chosen file in place, so the
                    ' recorded path still points at the rewritten file.
                    ExtractAIS(oFPathArr(xCnt), xAssPAN.ToLower() & xDtStr, "")
                    Dim xCrDateTime As DateTime = My.Computer.FileSystem.GetFileInfo(oFPathArr(xCnt)).CreationTime
                    Dim xDt As String = xCrDateTime
                    Try
                        ' The creation-time text is split by position: the first ten characters
                        ' become the date, and the text from index 11 becomes the time. This fits
                        ' a ten-character short date followed by a space. A shorter string throws,
                        ' and then both slots get the whole text.
                        oFDateArr(xCnt) = Mid(xDt, 1, OAISJSONPATH).Trim
                        oFTimeArr(xCnt) = xDt.Substring(OTISPDFPATH).Trim
                    Catch
                        oFDateArr(xCnt) = xDt
                        oFTimeArr(xCnt) = xDt
                    End Try
                    Try
                        xLFileName = xpath & "\itLog_" & AssYear & "_" & xAssid & ".csv"
                        If My.Computer.FileSystem.FileExists(xLFileName) Then
                            Dim xStr1 As String = My.Computer.FileSystem.ReadAllText(xLFileName)
                            ' Line feeds are removed before this split, so the rows are written
                            ' back without doubled line breaks.
                            Dim xSpStr1() As String = xStr1.Replace(vbLf, "").Split(Chr(13))
                            ' The row is written as TISPDF or AISPDF, Y, date, time, path, so
                            ' columns 2, 3 and 4 match what the lookup above reads. If the log has
                            ' too few rows, the assignment throws before the file is truncated,
                            ' and the log stays as it was.
                            xDt = IIf(xFlag = 1, "TISPDF,Y,", "AISPDF,Y,")
                            xDt &= oFDateArr(xCnt).Trim & ","
                            xDt &= oFTimeArr(xCnt).Trim & ","
                            xDt &= oFPathArr(xCnt)
                            If xFlag = 1 Then
                                xSpStr1(14) = xDt
                            Else
                                xSpStr1(OTISJSONPATH) = xDt
                            End If

                            ' The file is truncated first and each row is then appended, separated by CRLF.
                            My.Computer.FileSystem.WriteAllText(xLFileName, "", False)
                            For xXCnt As Integer = 0 To xSpStr1.Length - 1
                                My.Computer.FileSystem.WriteAllText(xLFileName, xSpStr1(xXCnt) & If(xXCnt < xSpStr1.Length - 1, vbCrLf, ""), True)
                            Next
                        End If
                    Catch
                    End Try
                    xPdfPath = oFPathArr(xCnt)
                    xFileDate = oFDateArr(xCnt)
                    xFileTime = oFTimeArr(xCnt)
                End If
            End If
        End If
        ' An empty path at this point means the dialog was cancelled, and no message is shown.
        If xPdfPath <> "" Then
            If My.Computer.FileSystem.FileExists(xPdfPath) Then
                ShowPDFFile(xPdfPath, "", False, False)
                ViewAISPdfFile = True
            Else
                MsgBox("File Not Found !")
            End If
        End If
    End Function

    ''' <summary>
    ''' Finds the client's Form 26AS PDF in the per-client ITDATA folder. If only the copy named
    ''' after ASSPATH, ASSNAME, AssId and ASSPAN exists, it is first moved into that folder; if
    ''' neither exists, the user is asked through GetITRVFile. The file found is opened with the
    ''' PDFPath viewer, and the result is True only when a file was opened.
    ''' </summary>
    Public Function View26ASPdfFile() As Boolean
        Dim xFilePath As String = LanFilePath & "\ITDATA\" & AssId & "\" & AssYear & "\" & ASSPAN & "-" & AssYear & ".pdf"
        If Not My.Computer.FileSystem.FileExists(xFilePath) Then
            If My.Computer.FileSystem.FileExists(ASSPATH & "\" & padright(ASSNAME, 4, " "c) & AssId & ASSPAN & "_26AS_" & AssYear & ".pdf") Then
                If Not My.Computer.FileSystem.DirectoryExists(LanFilePath & "\ITDATA\" & AssId & "\" & AssYear) Then My.Computer.FileSystem.CreateDirectory(LanFilePath & "\ITDATA\" & AssId & "\" & AssYear)
                Try
                    My.Computer.FileSystem.MoveFile(ASSPATH & "\" & padright(ASSNAME, 4, " "c) & AssId & ASSPAN & "_26AS_" & AssYear & ".pdf", xFilePath, True)
                Catch
                End Try
            End If
        End If
        If Not My.Computer.FileSystem.FileExists(xFilePath) Then
            ' Passing xFilePath makes it DestPDFFile, so the extraction writes exactly where the
            ' check below looks.
            GetITRVFile("FORM 26AS", xFilePath)
        End If
        If My.Computer.FileSystem.FileExists(xFilePath) Then
            CheckPDFAcroPath()
            ' CheckPDFAcroPath runs before PDFPath is used as the viewer command. Shell returns
            ' without waiting for the viewer.
            Shell(PDFPath & " " & Chr(34) & xFilePath & Chr(34), AppWinStyle.MaximizedFocus, False)
            View26ASPdfFile = True
        Else
            MsgBox("File Not Found !" & vbCrLf & "Please Select Form 26AS PDF File Path !", MsgBoxStyle.Critical)
        End If
    End Function

    ''' <summary>
    ''' Asks for a PDF or zip, unpacks a zip next to itself, and writes a copy to DestPDFFile.
    ''' DestPDFFile is ASSPAN_AssYear_ITRV.pdf in the client's ITDATA folder unless xDestPdfPath is
    ''' given. ExtractITRV writes DestPDFFile first; when it fails (XTracPDFFlag False), the
    ''' selected file is copied there unchanged. Always returns True, including on cancel.
    ''' </summary>
    Public Function GetITRVFile(Optional ByVal TitleStr As String = "", Optional ByVal xDestPdfPath As String = "") As Boolean
        Dim OpenFileDialog As New OpenFileDialog
        DestPDFFile = LanFilePath & "\ITDATA\" & AssId & "\" & AssYear & "\" & ASSPAN & "_" & AssYear & "_ITRV.pdf"
        If xDestPdfPath <> "" Then DestPDFFile = xDestPdfPath
        If TitleStr <> "" Then
            OpenFileDialog.Title = "Select " & TitleStr & " PDF File for " & ASSNAME & " (AY" & AssYear & "-" & AssYear + 1 & ")"
            OpenFileDialog.Filter = TitleStr & " File (*.pdf,*.zip)|*.pdf;*.zip|PDF File (*.pdf)|*.pdf|" & TitleStr & " Zip (*.zip)|*.zip|All Files(*.*)|*.*"
        Else
            OpenFileDialog.Title = "Select ITR-V PDF File for " & ASSNAME & " (AY " & AssYear & "-" & AssYear + 1 & ")"
            OpenFileDialog.Filter = "ITR-V File (*.pdf,*.zip)|*.pdf;*.zip|PDF Files (*.pdf)|*.pdf|ITR-V Zip (*.zip)|*.zip|All Files(*.*)|*.*"
        End If
        OpenFileDialog.FilterIndex = 0
        OpenFileDialog.Multiselect = False
        OpenFileDialog.RestoreDirectory = True
        OpenFileDialog.InitialDirectory = LanFilePath & "\ITDATA\" & AssId & "\" & AssYear & "\"
        If OpenFileDialog.ShowDialog() <> DialogResult.Cancel Then
            Dim xFilePath As String = OpenFileDialog.FileName
            ' For a zip, the file processed is the last name MyUnZipFile reports, taken from the
            ' zip's own folder. ASSDOB is passed along as the zip password argument.
            If OpenFileDialog.FileName.ToUpper.EndsWith(".ZIP") Then
                Dim xZipFName As String = MyUnZipFile(OpenFileDialog.FileName, OpenFileDialog.FileName.Substring(0, OpenFileDialog.FileName.LastIndexOf("\")), ASSDOB)
                xFilePath = xFilePath.Substring(0, xFilePath.LastIndexOf("\") + 1) & xZipFName
            End If
            ' Form 26AS is opened with ASSDOB alone as the password. Other titles use the
            ' ExtractITRV default of lowercase ASSPAN followed by ASSDOB.
            If TitleStr = "FORM 26AS" Then
                ExtractITRV(xFilePath, ASSDOB, TitleStr)
                If Not XTracPDFFlag Then
                    If My.Computer.FileSystem.FileExists(DestPDFFile) Then My.Computer.FileSystem.DeleteFile(DestPDFFile)
                    My.Computer.FileSystem.CopyFile(xFilePath, DestPDFFile)
                End If
            ElseIf TitleStr = "FORM 26AS TEXT" Then
                ' FORM 26AS TEXT skips extraction and copying, so only unpacking of a zip takes
                ' place.
                GoTo CRLF
            Else
                ExtractITRV(xFilePath, "", TitleStr)
                If Not XTracPDFFlag Then
                    Try
                        If My.Computer.FileSystem.FileExists(DestPDFFile) Then
                            Try
                                My.Computer.FileSystem.DeleteFile(DestPDFFile)
                            Catch
                            End Try
                        End If
                        My.Computer.FileSystem.CopyFile(xFilePath, DestPDFFile, True)
                    Catch
                    End Try
                End If
            End If
CRLF:
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens a password-protected PDF with iTextSharp, places each page as a template on a new
    ''' document written to DestPDFFile with x added before .pdf, and copies that result over
    ''' DestPDFFile. DestPDFFile must already be set, as GetITRVFile does. XTracPDFFlag ends True on
    ''' success and False when any step throws; in that case DestPDFFile is deleted. The path
    ''' returned is DestPDFFile either way.
    ''' </summary>
    Public Function ExtractITRV(ByVal ItrVFilePath As String, Optional ByVal xPassFile As String = "", Optional ByVal xTitleStr As String = "") As String
        Dim xAssPAN As String = ASSPAN
        ' An empty or blank xPassFile gives lowercase ASSPAN followed by ASSDOB.
        Dim xpassword As String = IIf(xPassFile.Trim = "", xAssPAN.ToLower() & ASSDOB, xPassFile)
        Dim xOutputPath As String = DestPDFFile
        XTracPDFFlag = True
        Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing, pdfWriter As iTextSharp.text.pdf.PdfWriter = Nothing
        Dim Document As New iTextSharp.text.Document
        Dim addCb As iTextSharp.text.pdf.PdfContentByte
        Dim pageImportPDF As iTextSharp.text.pdf.PdfImportedPage = Nothing
        ' Other titles use iTextSharp's default page size. INTIMATION gets a fixed 2478.96 by
        ' 3507.84 point page instead.
        If xTitleStr = "INTIMATION" Then
            Dim rct As New iTextSharp.text.Rectangle(2478.96F, 3507.84F)
            Document = New iTextSharp.text.Document(rct)
        End If
        Try
            Dim xPassBytes() As Byte = Nothing
            Dim pdfOutputFName As String, loopCount As Integer
            ' The password bytes grow one element per character, using the value from Asc. A
            ' character code above 255 makes CByte throw, which leads into the failure branch. An
            ' empty password leaves xPassBytes as Nothing.
            For Each xChr As Char In xpassword
                If IsNothing(xPassBytes) Then
                    ReDim xPassBytes(0)
                Else
                    ReDim Preserve xPassBytes(xPassBytes.Length)
                End If
                xPassBytes(xPassBytes.Length - 1) = CByte(Asc(xChr))
            Next
            pdfReader = New iTextSharp.text.pdf.PdfReader(ItrVFilePath, xPassBytes)
            ' Replace changes every .pdf in the path; for example, ...\name.pdf becomes
            ' ...\namex.pdf. Any existing file with that name is removed first.
            pdfOutputFName = xOutputPath.Replace(".pdf", "x.pdf")
            If My.Computer.FileSystem.FileExists(pdfOutputFName) Then
                Try
                    My.Computer.FileSystem.DeleteFile(pdfOutputFName, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                Catch
                End Try
            End If
            pdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(Document, New FileStream(pdfOutputFName, FileMode.Create))
            Document.Open()
            addCb = pdfWriter.DirectContent
            loopCount = 0
            ' Each page is placed at 0,0 and followed by NewPage. A page that fails to import is
            ' left out.
            For loopCount = 1 To pdfReader.NumberOfPages()
                Try
                    pageImportPDF = pdfWriter.GetImportedPage(pdfReader, loopCount)
                    addCb.AddTemplate(pageImportPDF, 0, 0)
                    Document.NewPage()
                Catch
                    Document.NewPage()
                End Try
            Next
            Try
                Document.Close()
                Document.Dispose()
            Catch
            End Try
            Try
                pdfReader.Close()
                pdfReader.Dispose()
            Catch
            End Try
            Try
                pdfWriter.Close()
                pdfWriter.Dispose()
            Catch
            End Try
            ' If the temporary file is missing, DestPDFFile is copied into it; otherwise the
            ' temporary file replaces DestPDFFile. The x file remains on disk in both cases.
            If Not My.Computer.FileSystem.FileExists(pdfOutputFName) Then
                My.Computer.FileSystem.CopyFile(DestPDFFile, pdfOutputFName, True)
            Else
                My.Computer.FileSystem.CopyFile(pdfOutputFName, DestPDFFile, True)
            End If
        Catch
            ' The cleanup calls may throw on objects that are still Nothing, and the inner Try
            ' absorbs that. Because XTracPDFFlag is now False, GetITRVFile copies the raw
            ' selection into the deleted DestPDFFile.
            XTracPDFFlag = False
            Try
                pdfReader.Close()
                Document.Close()
                pdfWriter.Close()
                pageImportPDF.ClosePath()
            Catch
            End Try
            Try
                If My.Computer.FileSystem.FileExists(xOutputPath) Then My.Computer.FileSystem.DeleteFile(xOutputPath)
            Catch
            End Try
        End Try
        Return xOutputPath
    End Function
    ''' <summary>
    ''' Loads PAN, password, name, status and date of birth from one ASSESSEE row into the shared
    ''' client globals. It opens MASTERS.mdb on structM only when that connection is not already
    ''' open, and closes it again only in that case. Returns True once the four text fields are
    ''' read, even if the date of birth then fails to convert; ASSDOB then keeps its previous value.
    ''' </summary>
    Public Function GetAssMastDataITRet(ByVal xAssID As Integer) As Boolean
        Dim IsDataFound As Boolean = False : Dim xCmd As OleDb.OleDbCommand = Nothing : Dim xDR As OleDb.OleDbDataReader = Nothing
        Dim xCntFlag As Boolean = False, xCloseFlag As Boolean = False
        If Not IsNothing(structM) Then
            If structM.Con.State = ConnectionState.Open Then xCntFlag = True
        End If
        If Not xCntFlag Then
            structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd & ";")
            xCntFlag = True : xCloseFlag = True
        End If
        Try
            xCmd = New OleDb.OleDbCommand("SELECT * FROM ASSESSEE WHERE TABID=" & xAssID, structM.Con)
            ' Read is called once before HasRows, so only the first matching row is used. With no
            ' row, every global stays unchanged and the result is False.
            xDR = xCmd.ExecuteReader() : xDR.Read()
            If xDR.HasRows Then
                Dim xIsFData As Boolean = False
                Try
                    ASSPAN = xDR("PAN").ToString.Trim()
                    ASSITPASSWORD = xDR("PASSWD").ToString.Trim()
                    ASSNAME = xDR("NAME").ToString.Trim
                    ASSSTATUS = xDR("STATUS").ToString.Trim()
                    IsDataFound = True
                    ' A null or invalid DOB makes CDate throw, and the exception is swallowed.
                    ASSDOB = GetDateInEntryFormat(CDate(xDR("DOB")), True)
                Catch
                End Try
            End If
        Catch
        Finally
            Dim xCnt As System.Data.OleDb.OleDbConnection = Nothing
            ' DisposeCmd receives a Nothing connection here; the shared connection is closed
            ' separately below, and only when this method opened it.
            DisposeCmd(xCmd, xDR, xCnt)
        End Try
        If xCloseFlag Then
            Try
                structM.Con.Close()
            Catch
            End Try
        End If
        ' Returns True only when the client row was found and read.
        Return IsDataFound
    End Function

    ''' <summary>
    ''' Runs the AISInfo tool on an AIS JSON file and waits for it to finish. It returns the input
    ''' path with _d inserted before .json when that file exists afterwards, else an empty string.
    ''' The argument uses the same quote-space-quote joining as CallITReTOOL, with seven fields:
    ''' password, ASSNAME, AssYear, AssId, the input path, AISDETAIL and ASSPATH.
    ''' </summary>
    Public Function ExtractAISJson(ByVal AISFilePath As String, Optional ByVal xPassFile As String = "", Optional ByVal xTitleStr As String = "") As String
        Dim xAssPAN As String = ASSPAN
        Dim xpassword As String = xPassFile
        Dim xOutputPath As String = AISFilePath.Replace(".json", "_d.json")
        Dim xLoopCnt As Integer = 0, xCallStr As String = ""
        xCallStr &= xpassword & Chr(34) & " " & Chr(34)
        xCallStr &= ASSNAME & Chr(34) & " " & Chr(34)
        xCallStr &= AssYear & Chr(34) & " " & Chr(34)
        xCallStr &= AssId & Chr(34) & " " & Chr(34)
        xCallStr &= AISFilePath & Chr(34) & " " & Chr(34)
        xCallStr &= AISDETAIL & Chr(34) & " " & Chr(34)
        xCallStr &= ASSPATH
        Dim xFileFlag As Boolean = False
        ' The copy under the application folder is tried first, and the copy under LanFilePath
        ' only when the first is absent. If neither exists, there is no wait.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ITO\AISInfo.exe") Then
            xFileFlag = True
            Process.Start(Application.StartupPath & "\ITO\AISInfo.exe", Chr(34) & xCallStr & Chr(34))
        ElseIf My.Computer.FileSystem.FileExists(LanFilePath & "\ITO\AISInfo.exe") Then
            xFileFlag = True
            Process.Start(LanFilePath & "\ITO\AISInfo.exe", Chr(34) & xCallStr & Chr(34))
        End If
        If xFileFlag Then
            ' Checks every 5 seconds whether a process named AISInfo is still running. The counter
            ' stops the loop once it passes OAISJSONPATH (10): counts 0 to 11 give at most 12
            ' sleeps, about 60 seconds. Any other running AISInfo process also keeps the loop
            ' waiting.
            Do
                Threading.Thread.Sleep(5000)
                Dim xprocessArr = Process.GetProcessesByName("AISInfo")
                If xprocessArr.Length = 0 Then Exit Do
                If xLoopCnt > OAISJSONPATH Then Exit Do
                xLoopCnt += 1
            Loop
        End If
        If My.Computer.FileSystem.FileExists(xOutputPath) Then
            Return xOutputPath
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Does the same page-copy pass as ExtractITRV, but the result replaces AISFilePath itself, and
    ''' the page size follows the first page including its rotation. The password comes only from
    ''' xPassFile. XTracPDFFlag is True on success and False when anything throws. Unlike
    ''' ExtractITRV, the input is not deleted on failure, and AISFilePath is returned unchanged.
    ''' </summary>
    Public Function ExtractAIS(ByVal AISFilePath As String, Optional ByVal xPassFile As String = "", Optional ByVal xTitleStr As String = "") As String
        Dim xAssPAN As String = ASSPAN
        Dim xpassword As String = xPassFile
        Dim xOutputPath As String = AISFilePath
        XTracPDFFlag = True
        Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing, pdfWriter As iTextSharp.text.pdf.PdfWriter = Nothing
        Dim Document As New iTextSharp.text.Document
        Dim addCb As iTextSharp.text.pdf.PdfContentByte
        Dim pageImportPDF As iTextSharp.text.pdf.PdfImportedPage = Nothing
        Try
            Dim xPassBytes() As Byte = Nothing
            Dim pdfOutputFName As String, loopCount As Integer
            For Each xChr As Char In xpassword
                If IsNothing(xPassBytes) Then
                    ReDim xPassBytes(0)
                Else
                    ReDim Preserve xPassBytes(xPassBytes.Length)
                End If
                xPassBytes(xPassBytes.Length - 1) = CByte(Asc(xChr))
            Next
            pdfReader = New iTextSharp.text.pdf.PdfReader(AISFilePath, xPassBytes)
            ' This static iTextSharp setting stays on for every later PdfReader in the process. It
            ' is set before GetImportedPage is first called below.
            iTextSharp.text.pdf.PdfReader.unethicalreading = True
            Document = New iTextSharp.text.Document(pdfReader.GetPageSizeWithRotation(1))
            pdfOutputFName = xOutputPath.Replace(".pdf", "x.pdf")
            If My.Computer.FileSystem.FileExists(pdfOutputFName) Then
                Try
                    My.Computer.FileSystem.DeleteFile(pdfOutputFName, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                Catch
                End Try
            End If
            pdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(Document, New FileStream(pdfOutputFName, FileMode.Create))
            Document.Open()
            addCb = pdfWriter.DirectContent
            loopCount = 0
            For loopCount = 1 To pdfReader.NumberOfPages()
                Try
                    pageImportPDF = pdfWriter.GetImportedPage(pdfReader, loopCount)
                    addCb.AddTemplate(pageImportPDF, 0, 0)
                    Document.NewPage()
                Catch
                    Document.NewPage()
                End Try
            Next
            Try
                Document.Close()
                Document.Dispose()
            Catch
            End Try
            Try
                pdfReader.Close()
                pdfReader.Dispose()
            Catch
            End Try
            Try
                pdfWriter.Close()
                pdfWriter.Dispose()
            Catch
            End Try
            ' An empty x file means no pages were written, so the original is copied into it and
            ' the input stays as it was. Otherwise the x file overwrites the input. The x file
            ' remains on disk.
            If Not My.Computer.FileSystem.FileExists(pdfOutputFName) Or My.Computer.FileSystem.GetFileInfo(pdfOutputFName).Length = 0 Then
                My.Computer.FileSystem.CopyFile(xOutputPath, pdfOutputFName, True)
            Else
                My.Computer.FileSystem.CopyFile(pdfOutputFName, xOutputPath, True)
            End If
        Catch
            XTracPDFFlag = False
            Try
                pdfReader.Close()
                Document.Close()
                pdfWriter.Close()
                pageImportPDF.ClosePath()
            Catch
            End Try
        End Try
        Return AISFilePath
    End Function
    ''' <summary>
    ''' Unpacks a zip through the Windows Shell.Application COM object, copying every top-level item
    ''' into cDestination. Returns the name of the last item copied, or an empty string if the zip
    ''' is empty or an error occurs before the first copy. Errors are shown in a message box instead
    ''' of being thrown.
    ''' </summary>
    Public Function MyUnZipFile(ByVal cFileZip As String, ByVal cDestination As String, Optional ByVal xPassword As String = "") As String
        Dim RtnFName As String = ""
        Dim objShell, objFolder, objItem, objTemp, colItems
        Try
            objShell = CreateObject("shell.application")
            For Each objItem In objShell.NameSpace(cFileZip.ToString()).items
                If xPassword <> "" Then
                    objShell.NameSpace(cDestination.ToString()).copyhere(objItem, xPassword)
                    RtnFName = objItem.Name.ToString()
                Else
                    objShell.NameSpace(cDestination.ToString()).copyhere(objItem)
                    RtnFName = objItem.Name.ToString
                End If
            Next
            objShell = Nothing
            objTemp = CreateObject("Scripting.FileSystemObject")
            objFolder = objTemp.GetFolder(cDestination.ToString())
            colItems = objFolder.SubFolders
            ' In Scripting.FileSystemObject, attribute 32 is Archive, so every subfolder of
            ' cDestination, not only the unpacked ones, is set to Archive alone.
            For Each objItem In colItems
                objItem.attributes = 32
            Next
            objFolder = Nothing
            objItem = Nothing
            objTemp = Nothing
            colItems = Nothing
            ' The second assignment wins, which leaves cDestination marked Archive only.
            My.Computer.FileSystem.GetDirectoryInfo(cDestination).Attributes = FileAttributes.ReadOnly
            My.Computer.FileSystem.GetDirectoryInfo(cDestination).Attributes = FileAttributes.Archive
        Catch e As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return RtnFName
    End Function
End Module
End Namespace
