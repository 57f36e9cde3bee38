Imports ValriLio

''' <summary>
''' The jobs of the company year that go through outside code: the e-invoice's QR code (stubs/QRCode on
''' ZXing.Net), the e-way bill sheet written through Excel (stubs/Office) and the AIS PDF unlocked through
''' iTextSharp (iTextSharp.LGPLv2.Core with stubs/iTextSharp's PdfReader).
''' </summary>
Public Class OutsideCodeTests
    Inherits OnlineCompany

    <Fact>
    Public Sub EInvoiceQrCode_ImageDecodesToTheSignedQrText()
        ImportSalesSheet(Root)
        ' The IRP's answer as eInvoice's import saves it on the invoice.
        Dim Qr As String = "eyJhbGciOiJSUzI1NiJ9.eyJTZWxsZXJHc3RpbiI6IjI3QUFBQUEwMDAwQTFaNSIsIkRvY05vIjoiUy0xIn0.c2lnbmVk"
        Tool.DBQuery(Tool.structY.Con, "UPDATE GSALE SET IRN='IRN0001',SIGNQRCD='" & Qr & "' WHERE BILL='S-1'", False)
        Main.EINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As eInvoice = Global.My.MyProject.Forms.eInvoice
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Rows(0).Cells(Frm.DgBILL.Name)
        ' The list's QR CODE label.
        Click(Frm.lblQrCode)
        Assert.True(Frm.PictureBox1.Image IsNot Nothing, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(Qr, New ZXing.BarcodeReader().Decode(CType(Frm.PictureBox1.Image, Drawing.Bitmap)).Text)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub EWayBillExcelExport_WritesTheBillIntoThePortalSheet()
        ImportSalesSheet(Root)
        ' The portal's bulk sheet that ships in ASUPPORT\XLSFILES (Login's BLANKXLSPATH).
        Tool.BLANKXLSPATH = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT", "XLSFILES")
        ' The bill saved from the invoice (its e-way bill button), then exported from the list.
        Dim Frm As EBILLEntry = Global.My.MyProject.Forms.EBILLEntry
        Frm.CloseMe = False : Frm.EWBSUPPLYFLAG = EBILLEntry.EWB_OUTWARD : Frm.AmTabId = Num(Tool.structY, "SELECT SRNO FROM GSALE WHERE BILL='S-1'")
        Frm.Show()
        Frm.cmbTransType.SelectedIndex = 1
        Frm.txtVehicleNo.Text = "MH12AB1234" : Frm.txtDistance.Text = "120"
        Frm.BtnSave.PerformClick()
        Assert.True(1 = Frm.dgMGrid.RowCount, String.Join(" | ", Dialogs.Shown))
        Frm.btnEWBXlsExport.PerformClick()
        ' Data rows start at the sheet's 4th row: one row an item, columns A.. as the portal's sheet has them.
        Dim Rows() As String = File.ReadAllLines(Path.Combine(Root, "EWBGOV.xlsm"))
        Assert.True(Rows.Length = 4, String.Join(" | ", Dialogs.Shown) & " | " & String.Join(vbLf, Rows))
        Dim Row() As String = Rows(3).Split(ControlChars.Tab)
        Assert.Equal({"Outward", "S-1"}, {Row(0), Row(3)})
        Assert.Equal("27EEEEE4444E1Z5", Row(15))
        Assert.Equal("STEEL ROD", Row(22), True)
        Assert.Equal(90.0, Val(Row(29)))
        Assert.Equal("MH12AB1234", Row(42))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub AisPdf_ChosenFileIsUnlockedWithThePanAndBirthDate()
        ' An AIS PDF as the portal gives it: locked with the PAN in small letters and the birth date (ddmmyyyy).
        Dim Pdf As String = Path.Combine(Root, "AIS.pdf")
        Dim Doc As New iTextSharp.text.Document
        Using Fs As New FileStream(Pdf, FileMode.Create)
            iTextSharp.text.pdf.PdfWriter.GetInstance(Doc, Fs).SetEncryption(Text.Encoding.ASCII.GetBytes("aaapa1234a01011980"), Text.Encoding.ASCII.GetBytes("owner"),
                iTextSharp.text.pdf.PdfWriter.ALLOW_PRINTING, iTextSharp.text.pdf.PdfWriter.STANDARD_ENCRYPTION_128)
            Doc.Open() : Doc.Add(New iTextSharp.text.Paragraph("ANNUAL INFORMATION STATEMENT")) : Doc.Close()
        End Using
        Assert.Contains("/Encrypt", File.ReadAllText(Pdf, Text.Encoding.GetEncoding(28591)))
        ' The assessee (Company's Proceed sets CmpPAN; the test company is opened without it) and the PDF viewer chosen once before (pdfpath.txt).
        Tool.CmpPAN = "AAAPA1234A" : GSTOLModule.AssDob = "01/01/1980"
        Tool.xPDFPath = Path.Combine(Root, "pdfpath.txt") : File.WriteAllText(Tool.xPDFPath, "/bin/true")
        Main.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.PerformClick()
        Dim Frm As FrmTISAIS = Global.My.MyProject.Forms.FrmTISAIS
        ChooseFile("Select AIS PDF File", Pdf)
        Click(Frm.btnAISPdf)
        ' The file is replaced by an open copy holding the page (imported as a form).
        Dim Unlocked As String = File.ReadAllText(Pdf, Text.Encoding.GetEncoding(28591))
        Assert.True(Not Unlocked.Contains("/Encrypt") AndAlso Unlocked.Contains("/Subtype/Form"), String.Join(" | ", Dialogs.Shown))
        Frm.Close()
    End Sub

    ''' <summary>Raises a control's Click as the mouse does (a label, or a button on a panel not shown yet).</summary>
    Private Shared Sub Click(ByVal Ctl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next file dialog whose title starts with Title: types FileName and presses Open.</summary>
    Private Shared Sub ChooseFile(ByVal Title As String, ByVal FileName As String)
        ' The dialog opens in the Desktop folder, which Windows always has; Mono refuses Open while it is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Visible AndAlso F.Text.StartsWith(Title))
                                    If Dlg Is Nothing Then Return
                                    Answer.Stop()
                                    Dim All As New List(Of Control)
                                    Dim Walk As Action(Of Control) = Sub(C)
                                                                         All.Add(C)
                                                                         For Each Child As Control In C.Controls : Walk(Child) : Next
                                                                     End Sub
                                    Walk(Dlg)
                                    All.OfType(Of ComboBox).First(Function(C) C.GetType Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                                    All.OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = "Open").PerformClick()
                                End Sub
        Answer.Start()
    End Sub
End Class
