' Brings e-invoice results back into the sales and purchase tables and opens saved invoice files
' for printing, all driven from panels on the eInvoice form. A JSON or zip import reads each
' portal response, decodes its signed payloads and hands the fields to
' gsptooleInvoice.Save_eInvoice_Data. An Excel or CSV import maps fixed column positions onto IRN,
' acknowledgement and QR fields and writes them with an UPDATE. Both paths find the target row by
' SRNO from bill number and date, then refresh the grid with FillGrid and close the import panel
' through BtnImportBack_Click.
Imports ValriLio.Tool
Imports ValriLio.AutoRunK
Imports System.IO
Imports mySWTOOL.melraRel
Imports ValriLio.GstTool
Namespace ValriLio
Partial Public Class eInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This writes the first worksheet as CSV beside the workbook, named after the sheet. For
    ''' example, C:\data\inv.xlsx with sheet Sheet1 gives C:\data\Sheet1.csv. Errors are swallowed,
    ''' and the result is "" when the export fails.
    ''' </summary>
    Private Function GetCSVFile(ByVal xXlPath As String) As String
        Dim CSVF As String = ""
        Dim xXl As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xWb As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xWs As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            xXl = New Microsoft.Office.Interop.Excel.ApplicationClass
            xXl.Workbooks.Open(TxtImpPath.Text)
            xWb = xXl.Workbooks(1)
            xWs = xWb.Worksheets(1)
            ' The folder is everything before the last backslash, so a path with no backslash
            ' yields an empty folder part.
            CSVF = Mid(xXlPath, 1, xXlPath.LastIndexOf("\")) + "\" + xWs.Name + ".csv"
            ' SaveAs would otherwise stop to ask about overwriting, so any old CSV of the same
            ' name is removed first.
            If My.Computer.FileSystem.FileExists(CSVF) = True Then
                My.Computer.FileSystem.DeleteFile(CSVF)
            End If
            xWs.SaveAs(CSVF, Microsoft.Office.Interop.Excel.XlFileFormat.xlCSV)
        Catch ex As Exception
            CSVF = ""
        Finally
            ' Each cleanup step has its own Try, so a failing Close still lets Quit run and the
            ' Excel process is not left open.
            Try
                If xWb IsNot Nothing Then xWb.Close(False)
            Catch
            End Try
            Try
                If xXl IsNot Nothing Then xXl.Quit()
            Catch
            End Try
        End Try
        Return CSVF
    End Function

    ''' <summary>
    ''' Splits one CSV line so quoted fields may hold commas, e.g. a,"b,c",d gives three fields. An
    ''' empty line gives one empty field. A malformed quoted line falls back to a plain comma split,
    ''' which does not respect quotes.
    ''' </summary>
    Private Function SplitCsvLine(ByVal xLine As String) As String()
        Try
            Using xParser As New Microsoft.VisualBasic.FileIO.TextFieldParser(New StringReader(xLine))
                xParser.SetDelimiters(",")
                xParser.HasFieldsEnclosedInQuotes = True
                ' Spaces are kept as they are, because the fields are later matched exactly
                ' against stored bill numbers and GSTINs.
                xParser.TrimWhiteSpace = False
                Dim xFields() As String = xParser.ReadFields()
                If xFields Is Nothing Then Return New String() {""}
                Return xFields
            End Using
        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
            Return Split(xLine, ",")
        End Try
    End Function

    ''' <summary>
    ''' Closes the import panel and hands control back to the grid. BtnImportM_Click also calls it
    ''' when an import finishes.
    ''' </summary>
    Private Sub BtnImportBack_Click(sender As Object, e As EventArgs) Handles BtnImportBack.Click
        Pnlgrid.Enabled = True
        PnlImport.Visible = False
        DGrdLst.Focus()
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        ' The file filter follows the import type, so the JSON option offers .json and .zip and
        ' the other option offers .xlsx and .csv.
        If RdJson.Checked Then
            OpenFileDialog1.Filter = "JSON/zip (*.json)|*.json;*.zip|JSON (*.json)|*.json|Zip file (*.zip)|*.zip| (*.*)|*.*"
        Else
            OpenFileDialog1.Filter = "Excel Sheets (*.xlsx)|*.xlsx|csv file (*.csv)|*.csv| (*.*)|*.*"
        End If
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtImpPath.Text = OpenFileDialog1.FileName
        End If
    End Sub
    ''' <summary>
    ''' Turns a date that begins yyyy-MM-dd into dd/MM/yyyy by taking characters 9-10, 6-7 and 1-4.
    ''' Input shorter than ten characters gives "".
    ''' </summary>
    Private Function SaveXlDate(xDt As String) As String
        Dim k As String = ""
        If xDt.Length >= 10 Then
            k = Mid(xDt, 9, 2) & "/" & Mid(xDt, 6, 2) & "/" & Mid(xDt, 1, 4)
        End If
        Return k
    End Function
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil. Nothing maps to "".
    ''' </summary>
    Private Function SqlStr(ByVal xValue As String) As String
        If xValue Is Nothing Then Return ""
        Return xValue.Replace("'", "''")
    End Function
    Private Sub BtnImportM_Click(sender As Object, e As EventArgs) Handles BtnImportM.Click
        If TxtImpPath.Text.Trim = "" Then
            MsgBox("Please enter import path !", vbInformation)
            TxtImpPath.Focus()
            Exit Sub
        End If
        If RdJson.Checked Then
            Dim S() As String = {TxtImpPath.Text}
            Dim CntrInvoice As Integer = 0
            Dim cntrImportedInv As Integer = 0
            ' A zip is unpacked into a fresh folder named after the path with .zip and .json
            ' removed. Only when MyUnZipFile returns a non-empty result is S replaced by every
            ' file in that folder; otherwise S still holds the chosen path.
            If TxtImpPath.Text.ToLower.IndexOf(".zip") > -1 Then
                Dim j As String = TxtImpPath.Text.ToLower.Replace(".zip", "").Replace(".json", "")
                If My.Computer.FileSystem.DirectoryExists(j) = True Then My.Computer.FileSystem.DeleteDirectory(j, FileIO.DeleteDirectoryOption.DeleteAllContents)
                If My.Computer.FileSystem.DirectoryExists(j) = False Then My.Computer.FileSystem.CreateDirectory(j)
                If MyUnZipFile(TxtImpPath.Text, j) <> "" Then
                    Dim myFileList As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(j)
                    ReDim S(myFileList.Count - 1)
                    For i As Integer = 0 To myFileList.Count - 1
                        S(i) = j & "\" & My.Computer.FileSystem.GetFileInfo(myFileList(i)).Name
                    Next
                End If
            End If
            ProgressBar1.Visible = True
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = S.Length
            For I As Integer = 0 To S.Length - 1
                Dim p As String = File.ReadAllText(S(I))
                ' Slots 0-12 are the order in which Save_eInvoice_Data receives the fields: flag,
                ' Irn, SignedQRCode, Status, EwbNo, EwbDt, EwbValidTill, Remarks, SignedInvoice,
                ' AckNo, AckDt, then the decoded QR payload (11) and the decoded invoice payload
                ' (12).
                Dim itemdetail(12) As String
                Try
                    Dim jp As New JsonParse
                    Dim JdataOut As System.Collections.Hashtable
                    Dim JdataOut1 As System.Collections.Hashtable
                    JdataOut = jp.GetFirstObject(p)
                    ' Only responses whose Status is ACT are applied. A missing Status key throws
                    ' here, and the outer Catch reports that file and moves on to the next one.
                    If JdataOut("Status").ToString = "ACT" Then
                        itemdetail(0) = "1"
                        JdataOut1 = JdataOut
                        If Not IsNothing(JdataOut1.Item("Irn")) Then itemdetail(1) = JdataOut1.Item("Irn").ToString.Trim
                        If Not IsNothing(JdataOut1.Item("SignedQRCode")) Then
                            itemdetail(2) = JdataOut1.Item("SignedQRCode")
                            Try
                                ' The certificate path depends on SandBoxFlag and is set again for
                                ' each signed value that is read.
                                gsptooleInvoice.API_CERTIPATH = IIf(gsptooleInvoice.SandBoxFlag, "E:\einv_sandbox.cer", eSUPPORTPATH + "\certificate_Publickey" + ".cer")
                                ' The signed value is split on dots and only its middle segment is
                                ' decoded. That segment is base64url, so - and _ are mapped back
                                ' to + and / before decoding.
                                Dim l As [String]() = itemdetail(2).Split("."c)
                                l(1) = l(1).Replace("-"c, "+"c).Replace("_"c, "/"c)
                                ' Base64 needs a length that is a multiple of four. For example, a
                                ' length of 10 gives 10 Mod 4 = 2, so padright is asked for length
                                ' 12 filled with "=".
                                If l(1).Length Mod 4 > 0 Then l(1) = padright(l(1), l(1).Length + (4 - l(1).Length Mod 4), "="c)
                                itemdetail(11) = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(l(1)))
                            Catch
                                MsgBox(Err.Description)
                            End Try
                        End If
                        If Not IsNothing(JdataOut1.Item("Status")) Then itemdetail(3) = JdataOut1.Item("Status")
                        If Not IsNothing(JdataOut1.Item("EwbNo")) Then itemdetail(4) = JdataOut1.Item("EwbNo")
                        If Not IsNothing(JdataOut1.Item("EwbDt")) Then itemdetail(5) = JdataOut1.Item("EwbDt")
                        If Not IsNothing(JdataOut1.Item("EwbValidTill")) Then itemdetail(6) = JdataOut1.Item("EwbValidTill")
                        If Not IsNothing(JdataOut1.Item("Remarks")) Then itemdetail(7) = JdataOut1.Item("Remarks")
                        If Not IsNothing(JdataOut1.Item("SignedInvoice")) Then
                            itemdetail(8) = JdataOut1.Item("SignedInvoice")
                            Try
                                gsptooleInvoice.API_CERTIPATH = IIf(gsptooleInvoice.SandBoxFlag, "E:\einv_sandbox.cer", eSUPPORTPATH + "\certificate_Publickey" + ".cer")
                                Dim l1 As [String]() = itemdetail(8).Split("."c)
                                l1(1) = l1(1).Replace("-"c, "+"c).Replace("_"c, "/"c)
                                If l1(1).Length Mod 4 > 0 Then l1(1) = padright(l1(1), l1(1).Length + (4 - l1(1).Length Mod 4), "="c)
                                itemdetail(12) = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(l1(1)))
                            Catch
                                MsgBox(Err.Description)
                            End Try
                        End If
                        If Not IsNothing(JdataOut1.Item("AckNo")) Then itemdetail(9) = JdataOut1.Item("AckNo")
                        If Not IsNothing(JdataOut1.Item("AckDt")) Then itemdetail(10) = JdataOut1.Item("AckDt")
                        'COde here for update DB
                        If Trim(itemdetail(1)) <> "" Then
                            Dim XInvoiceNo As String = ""
                            Dim XInvoiceDt As String = ""
                            Dim XInvType As String = ""
                            Try
                                If Trim(itemdetail(11)) <> "" Then
                                    Dim Jp1 As New JsonParse
                                    Dim JdataOut2 As System.Collections.Hashtable
                                    Dim JDataOut3 As System.Collections.Hashtable
                                    ' If decoding failed or the payload lacks these keys, the
                                    ' empty Catch leaves the three values as "" and the lookup
                                    ' still runs with them.
                                    JdataOut2 = Jp1.GetFirstObject(itemdetail(11))
                                    JDataOut3 = Jp1.GetFirstObject(JdataOut2("data"))
                                    If IsNothing(JDataOut3) = False Then
                                        XInvoiceNo = JDataOut3("DocNo").ToString
                                        XInvoiceDt = JDataOut3("DocDt").ToString
                                        XInvType = JDataOut3("DocTyp").ToString
                                    End If
                                End If
                            Catch
                            End Try
                            ' A CRN document type is looked up in GPURCH with ENTFLAG 2; any other
                            ' type goes to GSALE with ENTFLAG 1.
                            Dim xTbl As String = IIf(XInvType = "CRN", "GPURCH", "GSALE")
                            ' The bill may be stored with or without zero padding, so both forms
                            ' are tried. With GBILLPAD 5, bill 45 also matches 00045.
                            Dim SrNo As Integer = GetValue(structY.Con, "SELECT SRNO FROM " & xTbl & " WHERE ENTFLAG=" & IIf(xTbl = "GPURCH", "2", "1") & " AND (BILL='" & SqlStr(XInvoiceNo) & "' OR BILL='" &
                                                          SqlStr(IIf(GstTool.GSetupArr(GstTool.GBILLPAD) > 0, Tool.Padl(XInvoiceNo, GstTool.GSetupArr(GstTool.GBILLPAD), "0"c), XInvoiceNo)) & "') AND " &
                                                          "DATE='" & SqlStr(SetDateInSaveFormat(XInvoiceDt)) & "'", False)
                            ' Files that match no row are skipped silently, so the final count can
                            ' be lower than the number of files read.
                            If SrNo > 0 Then
                                gsptooleInvoice.Save_eInvoice_Data(itemdetail, xTbl, SrNo)
                                cntrImportedInv = cntrImportedInv + 1
                            End If
                        End If
                    End If

                Catch
                    MsgBox(S(I) & vbCrLf & Err.Description)
                End Try
                ProgressBar1.Value = ProgressBar1.Value + 1
            Next
            ProgressBar1.Visible = False
            MsgBox("'" & cntrImportedInv & "' Invoice records are updated successfully ...!")
            FillGrid(OptFlag)
            BtnImportBack_Click(sender, e)
            Exit Sub
        End If
        ' A non-CSV file is first exported to CSV through Excel, and the export's result path is
        ' read from then on.
        Dim XCsvFilePath As String = TxtImpPath.Text
        If TxtImpPath.Text.ToLower.IndexOf(".csv") = -1 Then XCsvFilePath = GetCSVFile(TxtImpPath.Text)
        Dim CntrLines As String() = System.IO.File.ReadAllLines(XCsvFilePath)
        Dim xSrno As Integer = 0
        Dim mCntr As Integer = 0
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' These are the zero-based column positions for the default layout. They are reassigned
        ' below when the header shows the other layout.
        Dim XInfoIrn As Integer = 1
        Dim XInfoAckNo As Integer = 2
        Dim XInfoAckDt As Integer = 3
        Dim XDocInfo As Integer = 4
        Dim XDocType As Integer = 5
        Dim xDocDt As Integer = 6
        Dim XBuyerStin As Integer = 8
        Dim XSignQrCode As Integer = 10
        Dim XEFREFNo As Integer = 11
        Dim XFirstLine() As String
        Try
            ' When header column 4 reads "Doc Date", the alternate layout applies and IRN moves to
            ' column 9. A header too short to have column 4 throws, and the empty Catch keeps the
            ' defaults.
            XFirstLine = Split(CntrLines(0), ",")
            If XFirstLine(4) = "Doc Date" Then
                XInfoAckNo = 1
                XInfoAckDt = 2
                XDocInfo = 3
                xDocDt = 4
                XDocType = 5
                XBuyerStin = 7
                XInfoIrn = 9
                XSignQrCode = 10
                XEFREFNo = 11
            End If
        Catch
        End Try
        ProgressBar1.Maximum = CntrLines.Length
        ' Row 0 is the header, so data starts at 1.
        For Cntr As Integer = 1 To CntrLines.Length - 1
            Dim ItmElm() As String = SplitCsvLine(CntrLines(Cntr))
            ' A blank or short line, e.g. a blank last line, is skipped.
            If ItmElm.Length <= XEFREFNo Then ProgressBar1.Value = ProgressBar1.Value + 1 : Continue For
            ' Credit notes go to GPURCH and everything else to GSALE. ENTFLAG is 1 only for the
            ' exact text "Tax Invoice". Unlike the JSON path, the buyer GSTIN must also match.
            xSrno = GetValue(structY.Con, "SELECT SRNO FROM " & IIf(ItmElm(XDocType).ToUpper = "CREDIT NOTE", "GPURCH", "GSALE") & " WHERE ENTFLAG=" & IIf(ItmElm(XDocType) = "Tax Invoice", "1", "2") & " AND (BILL='" & SqlStr(ItmElm(XDocInfo)) & "' OR BILL='" &
                                          SqlStr(IIf(GstTool.GSetupArr(GstTool.GBILLPAD) > 0, Tool.Padl(ItmElm(XDocInfo), GstTool.GSetupArr(GstTool.GBILLPAD), "0"c), ItmElm(XDocInfo))) & "') AND " &
                                          "DATE='" & SqlStr(SetDateInSaveFormat(ItmElm(xDocDt))) & "' AND PGSTNo='" & SqlStr(ItmElm(XBuyerStin)) & "'", False)
            If xSrno > 0 Then
                ' Index 5 is the document type column in both layouts, so it agrees with XDocType.
                ' EMARK is cleared, and EREFNO is set only when the file has one, so a blank cell
                ' keeps any stored value.
                DBQuery(structY.Con, "UPDATE " & IIf(ItmElm(5).ToUpper = "CREDIT NOTE", "GPURCH", "GSALE") & " SET EMARK=False,IRN ='" & SqlStr(ItmElm(XInfoIrn)) & "',ACKNO ='" & SqlStr(ItmElm(XInfoAckNo)) & "',IRNDATE ='" & SqlStr(ItmElm(XInfoAckDt)) & "',SIGNQRCD ='" & SqlStr(ItmElm(XSignQrCode)) & "'" & IIf(Trim(ItmElm(XEFREFNo)) <> "", ",EREFNO='" & SqlStr(Trim(ItmElm(XEFREFNo))) & "'", "") & " WHERE SRNO = " & xSrno, False, True, "")
                mCntr += 1
            End If
            ProgressBar1.Value = ProgressBar1.Value + 1
        Next
        Try
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = DGrdLst.RowCount
            Try
                ' Rows in the grid that are marked and already carry an IRN are unmarked. Errors
                ' from the grid or the progress bar are ignored here so the summary still appears.
                For Cntr1 As Integer = 0 To DGrdLst.RowCount - 1
                    If DGrdLst("DgEMARK", Cntr1).Value Then
                        If DGrdLst("DgIRN", Cntr1).Value <> "" Then
                            DGrdLst("DgEMARK", Cntr1).Value = False
                        End If
                    End If
                    Try
                        ProgressBar1.Value = ProgressBar1.Value + 1
                    Catch
                    End Try
                Next
            Catch
            End Try
        Catch
        End Try
        ProgressBar1.Visible = False
        ' The total counts every line after the header, including blank or short lines that were
        ' skipped.
        MsgBox("Total records in file : '" & CntrLines.Length - 1 & "'" & vbCrLf & vbCrLf & "'" & mCntr & "' invoice records are updated successfully ...!")
        FillGrid(OptFlag)
        BtnImportBack_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Proposes the file name stored on the current grid row and disables the grid while the print
    ''' panel is open. Focus goes to Browse when no name is known.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        If DGrdLst.CurrentRow Is Nothing Then
            TxtPrintFileName.Text = ""
        Else
            TxtPrintFileName.Text = DGrdLst.CurrentRow.Cells("DgEIFlName").Value
        End If
        Pnlgrid.Enabled = False
        PnlPrint.Visible = True
        PnlPrint.BringToFront()
        If TxtPrintFileName.Text.Trim = "" Then
            BtnBrowsePrint.Focus()
        Else
            BtnPrintM.Focus()
        End If
    End Sub

    Private Sub BtnPrintM_Click(sender As Object, e As EventArgs) Handles BtnPrintM.Click
        If TxtPrintFileName.Text.Trim = "" Then
            MsgBox("Please select file path !")
            TxtPrintFileName.Focus()
            Exit Sub
        End If
        ' The year subfolder of REPORTPATH is tried first, then REPORTPATH itself.
        If My.Computer.FileSystem.FileExists(REPORTPATH & "\" & CurrYear & "\" & TxtPrintFileName.Text) Then
            ' Quotes are stripped from the name so the quotes placed around the path stay
            ' balanced. Shell starts PDFPath and returns at once without waiting.
            Shell(PDFPath & " """ & REPORTPATH & "\" & CurrYear & "\" & TxtPrintFileName.Text.Replace("""", "") & """", AppWinStyle.NormalFocus, False, -1)
        Else
            Shell(PDFPath & " """ & REPORTPATH & "\" & TxtPrintFileName.Text.Replace("""", "") & """", AppWinStyle.NormalFocus, False, -1)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BtnImportBack_Click for the print panel: the grid is enabled again and takes focus.
    ''' </summary>
    Private Sub BtnPrintBack_Click(sender As Object, e As EventArgs) Handles BtnPrintBack.Click
        Pnlgrid.Enabled = True
        PnlPrint.Visible = False
        DGrdLst.Focus()
    End Sub
End Class
End Namespace
