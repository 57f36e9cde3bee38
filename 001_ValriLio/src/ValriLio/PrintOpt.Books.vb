Imports System.IO
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

Namespace ValriLio
''' <summary>
''' What PrintOpt's own lines call and no file held: its start (the print format of the report in
''' plbs.SourceReport, and the saved setup of DATAPATH\PrnFile.mdb), the file that Generate writes
''' (FileFrmt), and the outputs of that file (LblFlName): view, print, e-mail, copy, export, Word /
''' PDF and back, with the panels and keys they open.
''' </summary>
Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form

    ' The reports whose routine also writes a text (DOS / WINDOW) form (PurcSale's bill too); the others print HTML only.
    Private ReadOnly TextReports() As Integer = {PRN_PURCHSALEREG, PRN_BANKCASH, PRN_ANNUALSTATE, PRN_STOCKREG, PRN_INTCAL, PRN_TRIALBAL, PRN_ACCBAL,
        PRN_JOUR, PRN_DAILYBOOK, PRN_PSDUE, PRN_VATREG, PRN_STAXREG, PRN_JOBCARD, PRN_GOODSREPORT, PRN_PARTYMASTER, PRN_BRECEIPTPAY, PRN_SLIP}
    ' The bills, challans and order forms, which have the invoice print options (PnlGBill).
    Private ReadOnly BillReports() As Integer = {PRN_BILL, PRN_BILLEI, PRN_GCHALLAN, PRN_DELCHALLAN, PRN_JOBCHALLAN, PRN_GSTORDERFORM, PRN_GSTPERFORMA}
    Private PgSet As PageSettings

    Private Sub PrintOpt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The saved setup, one value a line from column 26 (as SetDefPrintOption writes it): DOS page
        ' length, top, left and printer characters (0 on), WINDOW page length, top, left and the default
        ' format (0 DOS, 1 WINDOW, 2 SPECIAL).
        Dim xDef As Integer = 2
        Try
            Dim xSet() As String = File.ReadAllLines(DATAPATH & "\PrnFile.mdb")
            Dim xVal = Function(I As Integer) CInt(Val(Mid(xSet(I), 26)))
            DosPgLen = xVal(1) : DosTop = xVal(2) : DosLeft = xVal(3) : DosChr = xVal(5) = 0
            WinPgLen = xVal(8) : WinTop = xVal(9) : WinLeft = xVal(10) : xDef = xVal(11)
        Catch
        End Try
        Dim xText As Boolean = TextReports.Contains(SourceReport) OrElse (SourceReport = PRN_BILL AndAlso TypeOf SrcForm Is PurcSale)
        RdDos.Visible = xText : RdWin.Visible = xText : Label15.Visible = xText : Label17.Visible = xText
        If xText And xDef = 0 Then
            RdDos.Checked = True
        ElseIf xText And xDef = 1 Then
            RdWin.Checked = True
        Else
            RdSpec.Checked = True
        End If
        RdFormat_CheckedChanged(Nothing, Nothing)
        ' The old invoices (PurcSale) may also be written through Word, as a .DOC or a .PDF.
        rdWord.Visible = SourceReport = PRN_BILL AndAlso TypeOf SrcForm Is PurcSale
        rdPDF.Visible = rdWord.Visible
        PnlSel.Visible = False : PnlEmail.Visible = False : PnlFile.Visible = False : PnlWnPrntSt.Visible = False
        PnlDosView.Visible = False : PnlSpcPrnt.Visible = False
        PnlPrnSel.Visible = True : PnlPrnSel.BringToFront()
        PnlGBill.Visible = BillReports.Contains(SourceReport)
        If PnlGBill.Visible Then
            PnlGBill.Left = (PnlMain.Width - PnlGBill.Width - PnlPrnSel.Width - 6) \ 2 : PnlPrnSel.Left = PnlGBill.Right + 6
            If CboInvType.SelectedIndex = -1 Then CboInvType.SelectedIndex = 0
            ChkOrg.Checked = True
            ' The bills Generate prints: those ticked in the list's mark column, else the current one.
            Dim xList As DataGridView = SrcForm.Controls.Find("DGrdLst", True)(0)
            LblTotInv.Text = Math.Max(1, xList.Rows.Cast(Of DataGridViewRow).Count(Function(R) TypeOf R.Cells("DgMARK").Value Is Boolean AndAlso R.Cells("DgMARK").Value))
        End If
        lblHead.Text = "PRINT MANAGER"
        LblFlName.Text = ""
        ' Printed at once without the options (a direct mail too), as the caller asked.
        If SkipPrnOpt Or DirectMailFlag Then
            BeginInvoke(New Action(Sub()
                                       BtnGnrt_Click(BtnGnrt, EventArgs.Empty)
                                       If DirectMailFlag Then BtnMail_Click(OptEmail, EventArgs.Empty)
                                   End Sub))
        End If
    End Sub

    ''' <summary>
    ''' The page setup of the format chosen: DOS and WINDOW show their saved page length and margins.
    ''' </summary>
    Private Sub RdFormat_CheckedChanged(sender As Object, e As EventArgs) Handles RdDos.CheckedChanged, RdWin.CheckedChanged, RdSpec.CheckedChanged
        PnlPrnSet.Visible = Not RdSpec.Checked
        ChkPrntChr.Visible = RdDos.Checked
        If RdDos.Checked Then
            TxtPgLen.Text = DosPgLen : TxtWinTop.Text = DosTop : TxtWinLeft.Text = DosLeft : ChkPrntChr.Checked = DosChr
        ElseIf RdWin.Checked Then
            TxtPgLen.Text = WinPgLen : TxtWinTop.Text = WinTop : TxtWinLeft.Text = WinLeft
        End If
    End Sub

    ''' <summary>
    ''' Writes the report (xText, else plbs.filestr) as xPath\xName in place of a file of that name,
    ''' and shows where in LblFlName. False when the file cannot be written (e.g. it is open).
    ''' </summary>
    Function FileFrmt(ByVal xPath As String, ByVal xName As String, ByVal xText As String) As Boolean
        Try
            If Not Directory.Exists(xPath) Then Directory.CreateDirectory(xPath)
            File.WriteAllText(xPath & "\" & xName, IIf(xText = "", plbs.filestr, xText))
            LblFlName.Text = xPath & "\" & xName
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>The file types the report can be exported to (CmbFlTy).</summary>
    Private Sub FillFlTyCombo()
        CmbFlTy.Items.Clear()
        CmbFlTy.Items.AddRange(New Object() {"XLS", "DOC", "HTML", "TXT"})
        CmbFlTy.SelectedIndex = 0
    End Sub

    ''' <summary>The name of a file without its folder (the code's folders are written with "\").</summary>
    Private Function FileName(ByVal xFile As String) As String
        Return xFile.Substring(xFile.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
    End Function

    Private Function IsHtml(ByVal xFile As String) As Boolean
        Return Regex.IsMatch(xFile, "\.html?$", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' The text report xFile as an HTML page (the text as it prints, its page breaks as HTML page
    ''' breaks), for Word and the browser.
    ''' </summary>
    Function WrtViewFile(ByVal xFile As String) As String
        Dim xPages = PlainText(File.ReadAllText(xFile)).Split(Chr(12)).Select(Function(x) "<pre>" & Net.WebUtility.HtmlEncode(x) & "</pre>")
        Return "<html><body>" & String.Join(PAGEBREAK, xPages) & "</body></html>"
    End Function

    ''' <summary>
    ''' The text of a report as it reads: the printer control characters (escape sequences, condensed
    ''' and wide print) taken out; an HTML report by its lines and cells.
    ''' </summary>
    Private Function PlainText(ByVal xStr As String) As String
        If xStr.TrimStart.StartsWith("<") Then
            xStr = Regex.Replace(xStr, "<(br|/tr|/p|/h\d|/div)[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
            xStr = Regex.Replace(xStr, "</t[dh]>", vbTab, RegexOptions.IgnoreCase)
            xStr = Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(xStr, "<style[\s\S]*?</style>", "", RegexOptions.IgnoreCase), "<[^>]*>", ""))
            xStr = Regex.Replace(xStr, "[ \t]*\r?\n\s*\n", vbCrLf)
        End If
        Return Regex.Replace(xStr, Chr(27) & ".|[\x00-\x08\x0E-\x1F]", "")
    End Function

    ''' <summary>The pages of the report chosen in the printer panel (all, odd, even or from - to).</summary>
    Private Function SelPages(ByVal xText As String) As List(Of String)
        Dim xPages As String() = xText.Split(Chr(12))
        Dim xSel As New List(Of String)
        For I As Integer = 1 To xPages.Length
            If RdAllPg.Checked Or (RdOddPg.Checked And I Mod 2 = 1) Or (RdEvenPg.Checked And I Mod 2 = 0) Or (RdSelPg.Checked And I >= TxtPgFrom.Value And I <= TxtPgTo.Value) Then xSel.Add(xPages(I - 1))
        Next
        Return xSel
    End Function

    Private Sub BtnView_Click(sender As Object, e As EventArgs)
        Try
            If IsHtml(LblFlName.Text) Then
                LblSpFileLoc.Text = LblFlName.Text
                PnlSpcPrnt.Visible = True : PnlSpcPrnt.BringToFront()
                WebBrowser1.Navigate(LblFlName.Text)
                BtnViewBack.Focus()
            Else
                Label27.Text = LblFlName.Text
                RtbDosView.Text = PlainText(File.ReadAllText(LblFlName.Text)).Replace(DOSPAGEBREAK, vbLf)
                PnlDosView.Visible = True : PnlDosView.BringToFront()
                RtbDosView.Focus()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>The printer panel: the printer, copies and pages, and for DOS the port.</summary>
    Private Sub BtnPrnt_Click(sender As Object, e As EventArgs)
        Panel1.Visible = RdDos.Checked : Label14.Visible = RdDos.Checked
        If TxtPrntName.Text.Trim = "" Then TxtPrntName.Text = New PrinterSettings().PrinterName
        PnlWnPrntSt.Visible = True : PnlWnPrntSt.BringToFront()
        BrnWnPrnt.Focus()
    End Sub

    Private Sub RdOther_CheckedChanged(sender As Object, e As EventArgs) Handles RdOther.CheckedChanged
        TxtOthPrnt.Visible = RdOther.Checked
    End Sub

    ''' <summary>
    ''' Prints the pages chosen: for DOS the text as it was generated, printer characters included, to
    ''' LPT1 or to the port, printer share or file named under OTHER; else through the printer chosen
    ''' (System.Drawing.Printing), the text of each page from the top and left margins.
    ''' </summary>
    Private Sub BrnWnPrnt_Click(sender As Object, e As EventArgs) Handles BrnWnPrnt.Click
        Try
            Dim xText As String = File.ReadAllText(LblFlName.Text)
            If RdDos.Checked Then
                Dim xPort As String = IIf(RdOther.Checked, TxtOthPrnt.Text.Trim, "LPT1")
                For I As Integer = 1 To CInt(TxtNCopy.Value)
                    My.Computer.FileSystem.WriteAllText(xPort, String.Join(DOSPAGEBREAK, SelPages(xText)) & DOSPAGEBREAK, True, New System.Text.UTF8Encoding(False))
                Next
            Else
                Dim xDoc As PrintDocument = TextDocument(SelPages(PlainText(xText)))
                If TxtPrntName.Text.Trim <> "" Then xDoc.PrinterSettings.PrinterName = TxtPrntName.Text.Trim
                xDoc.PrinterSettings.Copies = CShort(TxtNCopy.Value)
                xDoc.Print()
            End If
            BtnWnBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "PRINT")
        End Try
    End Sub

    ''' <summary>
    ''' A print document of the pages: each page, and what does not fit its sheet, on its own sheets.
    ''' </summary>
    Private Function TextDocument(ByVal xPages As List(Of String)) As PrintDocument
        Dim xDoc As New PrintDocument With {.DocumentName = FileName(LblFlName.Text)}
        If Not IsNothing(PgSet) Then xDoc.DefaultPageSettings = PgSet
        Dim xLines As New Queue(Of String)
        Dim xPage As Integer = 0
        Dim xFont As New System.Drawing.Font("Courier New", 9)
        AddHandler xDoc.BeginPrint, Sub()
                                        xLines.Clear() : xPage = 0
                                    End Sub
        AddHandler xDoc.PrintPage,
            Sub(s As Object, xe As PrintPageEventArgs)
                If xLines.Count = 0 Then
                    For Each xL In xPages(xPage).Replace(vbCr, "").Split(ControlChars.Lf) : xLines.Enqueue(xL) : Next
                    xPage += 1
                End If
                Dim xH As Single = xFont.GetHeight(xe.Graphics)
                Dim xY As Single = xe.MarginBounds.Top / 2 + TxtWinTop.Value * xH
                While xLines.Count > 0 And xY + xH <= xe.PageBounds.Bottom - xe.MarginBounds.Top / 2
                    xe.Graphics.DrawString(xLines.Dequeue, xFont, Brushes.Black, xe.MarginBounds.Left / 2 + TxtWinLeft.Value * xH / 2, xY)
                    xY += xH
                End While
                xe.HasMorePages = xLines.Count > 0 Or xPage < xPages.Count
            End Sub
        Return xDoc
    End Function

    Private Sub BtnWnBack_Click(sender As Object, e As EventArgs) Handles BtnWnBack.Click
        PnlWnPrntSt.Visible = False
        PnlSel.Visible = True : PnlSel.BringToFront()
        OptPrint.Focus()
    End Sub

    ''' <summary>The installed printers to choose from.</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim xDlg As New PrintDialog With {.PrinterSettings = New PrinterSettings}
        If xDlg.ShowDialog = DialogResult.OK Then TxtPrntName.Text = xDlg.PrinterSettings.PrinterName
    End Sub

    Private Sub BtnSpPageSet_Click(sender As Object, e As EventArgs) Handles BtnSpPageSet.Click
        Try
            If IsNothing(PgSet) Then PgSet = New PageSettings
            PageSetupDialog1.PageSettings = PgSet
            PageSetupDialog1.ShowDialog()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnPrintPrev_Click(sender As Object, e As EventArgs) Handles btnPrintPrev.Click
        Try
            Preview.Document = TextDocument(PlainText(File.ReadAllText(LblFlName.Text)).Split(Chr(12)).ToList)
            Preview.ShowDialog()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnSpPrint_Click(sender As Object, e As EventArgs) Handles BtnSpPrint.Click
        BtnViewBack_Click(sender, e)
        BtnPrnt_Click(sender, e)
    End Sub

    Private Sub BtnViewBack_Click(sender As Object, e As EventArgs) Handles BtnViewBack.Click, BtnDosBack.Click
        PnlSpcPrnt.Visible = False : PnlDosView.Visible = False
        PnlSel.Visible = True : PnlSel.BringToFront()
        OptView.Focus()
    End Sub

    ''' <summary>
    ''' The mail panel with the report as its attachment, from the sender's setup (SOFTSETUP).
    ''' </summary>
    Private Sub BtnMail_Click(sender As Object, e As EventArgs)
        Try
            GetEmailSetupValue()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "E-MAIL SETUP")
        End Try
        txtFrom.Text = OwnerEmail
        TxtAttach.Text = LblFlName.Text
        If TxtEmailSub.Text.Trim = "" Then TxtEmailSub.Text = CompArr(CNAME) & " : " & Path.ChangeExtension(FileName(LblFlName.Text), Nothing)
        If BillReports.Contains(SourceReport) And TxtEmailDesc.Text.Trim = "" Then TxtEmailDesc.Text = MailBodyofInvoice
        If BillReports.Contains(SourceReport) And TxtCC.Text.Trim = "" Then TxtCC.Text = CurreMailAddress
        PnlSpcPrnt.Visible = False
        PnlEmail.Visible = True : PnlEmail.BringToFront()
        TxtCC.Focus()
    End Sub

    ''' <summary>The file manager panel: the name and type to save the report as.</summary>
    Private Sub BtnFile_Click(sender As Object, e As EventArgs)
        TxtFlNm.Text = Path.ChangeExtension(LblFlName.Text, Nothing)
        CmbExtn.SelectedItem = IIf(IsHtml(LblFlName.Text), ".htm", ".txt")
        PnlFile.Visible = True : PnlFile.BringToFront()
        TxtFlNm.Focus()
    End Sub

    ''' <summary>
    ''' Saves the report as the file named (a name without a folder goes to the report folder), of
    ''' the type chosen: text, an HTML page (.htm, or .doc for Word) or a PDF.
    ''' </summary>
    Private Sub BtnFlSave_Click(sender As Object, e As EventArgs) Handles BtnFlSave.Click
        Dim xTarget As String = Path.ChangeExtension(TxtFlNm.Text.Trim, Nothing) & CmbExtn.Text
        If Not xTarget.Contains("\") And Not xTarget.Contains("/") Then xTarget = REPORTPATH & "\" & xTarget
        Try
            If File.Exists(xTarget) AndAlso MsgBox(xTarget & vbCrLf & "File already exist !" & vbCrLf & "Do you wish to Overwrite it ?", vbYesNo + vbCritical) <> vbYes Then Exit Sub
            Select Case CmbExtn.Text
                Case ".txt" : File.WriteAllText(xTarget, PlainText(File.ReadAllText(LblFlName.Text)))
                Case ".pdf" : WritePdf(LblFlName.Text, xTarget)
                Case Else : File.WriteAllText(xTarget, IIf(IsHtml(LblFlName.Text), File.ReadAllText(LblFlName.Text), WrtViewFile(LblFlName.Text)))
            End Select
            MsgBox("File saved as " & xTarget, MsgBoxStyle.Information)
            BtnFlBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnFlBack_Click(sender As Object, e As EventArgs) Handles BtnFlBack.Click
        PnlFile.Visible = False
        PnlSel.Visible = True : PnlSel.BringToFront()
        OptCopy.Focus()
    End Sub

    ''' <summary>
    ''' Exports the report to REPORTPATH\EXPORT as the type chosen in CmbFlTy: XLS through Excel (one
    ''' row a line, its columns as the report spaces or tables them), DOC or HTML as a page, TXT as text.
    ''' </summary>
    Private Sub BtnExport_Click(sender As Object, e As EventArgs)
        Try
            Dim xType As String = IIf(CmbFlTy.Text.Trim = "", "XLS", CmbFlTy.Text.Trim)
            Dim xTarget As String = REPORTPATH & "\EXPORT\" & Path.ChangeExtension(FileName(LblFlName.Text), Nothing) & "." & xType
            Directory.CreateDirectory(REPORTPATH & "\EXPORT")
            Dim xText As String = PlainText(File.ReadAllText(LblFlName.Text))
            Select Case xType
                Case "XLS"
                    Dim xXl As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
                    Dim xBook = xXl.Workbooks.Add()
                    Dim xRow As Integer = 0
                    For Each xLine In xText.Replace(DOSPAGEBREAK, "").Replace(vbCr, "").Split(ControlChars.Lf)
                        If xLine.Trim = "" Then Continue For
                        xRow += 1
                        Dim xCells As String() = Regex.Split(xLine.Trim, IIf(xLine.Contains(vbTab), "\t", "\s{2,}"))
                        For I As Integer = 0 To xCells.Length - 1
                            xBook.Worksheets(1).Cells(xRow, I + 1).Value = xCells(I).Trim
                        Next
                    Next
                    xBook.SaveAs(xTarget) : xBook.Close() : xXl.Quit()
                Case "TXT"
                    File.WriteAllText(xTarget, xText)
                Case Else
                    File.WriteAllText(xTarget, IIf(IsHtml(LblFlName.Text), File.ReadAllText(LblFlName.Text), WrtViewFile(LblFlName.Text)))
            End Select
            MsgBox("File exported to " & xTarget, MsgBoxStyle.Information)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "EXPORT")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the report as REPORTPATH\WORDVIEW\name.DOC (a page Word opens) or, with xPdf, as a
    ''' PDF beside it, and opens it where a viewer is set.
    ''' </summary>
    Private Sub SetWordorPDFFile(ByVal xFile As String, ByVal xPdf As Boolean)
        If Not xPdf Then ShowWordView() : Exit Sub
        Dim xTarget As String = Path.ChangeExtension(xFile, ".PDF")
        Try
            WritePdf(xFile, xTarget)
            Process.Start(xTarget)
        Catch
            If Not File.Exists(xTarget) Then MsgBox(Err.Description, MsgBoxStyle.Critical, "PDF")
        End Try
    End Sub

    ''' <summary>The text of the report xFile as the PDF xTarget, page by page.</summary>
    Private Sub WritePdf(ByVal xFile As String, ByVal xTarget As String)
        Dim xDoc As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate, 20, 20, 20, 20)
        Using xStream As New FileStream(xTarget, FileMode.Create)
            iTextSharp.text.pdf.PdfWriter.GetInstance(xDoc, xStream)
            xDoc.Open()
            Dim xFont = iTextSharp.text.FontFactory.GetFont(iTextSharp.text.FontFactory.COURIER, 8)
            Dim xFirst As Boolean = True
            For Each xPage In PlainText(File.ReadAllText(xFile)).Split(Chr(12))
                If Not xFirst Then xDoc.NewPage()
                xDoc.Add(New iTextSharp.text.Paragraph(xPage.Replace(vbCr, "").Replace(vbTab, "  "), xFont))
                xFirst = False
            Next
            xDoc.Close()
        End Using
    End Sub

    ''' <summary>Back leaves the print options for the form that asked for them.</summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExt.Click
        Close()
        If Not IsNothing(SrcForm) AndAlso Not SrcForm.IsDisposed AndAlso SrcForm.Visible Then SrcForm.Focus()
    End Sub

    ''' <summary>
    ''' The keys of each panel (as their captions say): F10 generate / print / save, F6 back, the F-keys
    ''' of the outputs, Esc back from a view or the mail; in the DOS view Ctrl+F search, F3 search on, Alt+L line.
    ''' </summary>
    Private Sub PrintOpt_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If PnlDosView.Visible And PnlDosView.Enabled Then
            If e.Control And e.KeyCode = Keys.F Then
                SearchStr = InputBox("Search", "DOS PRINT VIEW", SearchStr) : SearchInd = -1 : FindNext()
            ElseIf e.KeyCode = Keys.F3 Then
                FindNext()
            ElseIf e.Alt And e.KeyCode = Keys.L Then
                LnInd = Val(InputBox("Go to Line No.", "DOS PRINT VIEW"))
                If LnInd > 0 And LnInd <= RtbDosView.Lines.Length Then RtbDosView.Select(RtbDosView.GetFirstCharIndexFromLine(LnInd - 1), 0) : RtbDosView.ScrollToCaret()
            ElseIf e.KeyCode = Keys.Escape Then
                BtnViewBack_Click(sender, e)
            End If
        ElseIf PnlSpcPrnt.Visible Then
            Select Case e.KeyCode
                Case Keys.Escape : BtnViewBack_Click(sender, e)
                Case Keys.F3 : BtnSpPageSet.PerformClick()
                Case Keys.F6 : btneMail.PerformClick()
                Case Keys.F7 : BtnSpPrint.PerformClick()
                Case Keys.F8 : btnPrintPrev.PerformClick()
            End Select
        ElseIf PnlWnPrntSt.Visible Then
            If e.KeyCode = Keys.F10 Then BrnWnPrnt.PerformClick() Else If e.KeyCode = Keys.F6 Then BtnWnBack.PerformClick()
        ElseIf PnlFile.Visible Then
            If e.KeyCode = Keys.F10 Then BtnFlSave.PerformClick() Else If e.KeyCode = Keys.F6 Then BtnFlBack.PerformClick()
        ElseIf PnlEmail.Visible Then
            If e.KeyCode = Keys.Escape Then BtnEmailBack.PerformClick()
        ElseIf PnlSel.Visible Then
            Dim xOpt As RadioButton = Nothing
            Select Case e.KeyCode
                Case Keys.F2 : xOpt = OptView
                Case Keys.F3 : xOpt = OptPrint
                Case Keys.F4 : xOpt = OptEmail
                Case Keys.F5 : xOpt = OptCopy
                Case Keys.F6 : xOpt = OptExport
                Case Keys.F8 : xOpt = WordView
                Case Keys.F9 : xOpt = PdfView
                Case Keys.F10, Keys.Escape : xOpt = OptBack
            End Select
            If Not IsNothing(xOpt) AndAlso xOpt.Visible Then xOpt.Checked = True : e.Handled = True : doClick()
        ElseIf PnlPrnSel.Visible Then
            If e.KeyCode = Keys.F10 Then BtnGnrt.PerformClick() Else If e.KeyCode = Keys.F6 Or e.KeyCode = Keys.Escape Then BtnExt.PerformClick()
        End If
    End Sub

    Private Sub FindNext()
        If SearchStr = "" Then Exit Sub
        SearchInd = If(SearchInd + 1 > RtbDosView.TextLength, -1, RtbDosView.Find(SearchStr, SearchInd + 1, RichTextBoxFinds.None))
        If SearchInd = -1 Then MsgBox(SearchStr & " not found !", MsgBoxStyle.Information)
    End Sub

    ''' <summary>The line and column of the caret in the DOS view.</summary>
    Private Sub RtbDosView_SelectionChanged(sender As Object, e As EventArgs) Handles RtbDosView.SelectionChanged
        Dim xLine As Integer = RtbDosView.GetLineFromCharIndex(RtbDosView.SelectionStart)
        Label28.Text = "(" & (xLine + 1) & "," & (RtbDosView.SelectionStart - RtbDosView.GetFirstCharIndexFromLine(xLine) + 1) & ")"
    End Sub
End Class
End Namespace
