' Signs a PDF with one or two X.509 certificates through iTextSharp, from a Windows form that
' moves the user through several panels. The user first picks single or double mode on the option
' panel. Single mode goes straight to the certificate panel. Double mode shows a two-signer panel:
' its buttons reopen the certificate panel, and btnBack saves each signer's certificate, hash
' algorithm name, position index and offsets into paired fields. The sign button reads either the
' live controls or those saved fields. It calls ApplySignature once, or twice through an
' intermediate file so the second signature is appended to the first. Certificates come either
' from a password-protected file or from the current user's personal store, listed in a grid whose
' row order matches the certificates array.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.pdf.security
Imports Localization

Namespace App.Forms
Public Class PdfSignForm
    Inherits Form
    ''' <summary>
    ''' Holds the filtered store certificates in the same order as the grid rows, so a grid row
    ''' index picks its certificate directly. It is refilled by Certificate_Detil.
    ''' </summary>
    Dim certificates() As X509Certificate2
    ''' <summary>
    ''' Page count read from the chosen input PDF. It also becomes the default page number to sign.
    ''' </summary>
    Dim tmpPageNo As Integer
    ''' <summary>
    ''' 1 means one signature and 2 means two. It is set by the Proceed button and read by the sign
    ''' button.
    ''' </summary>
    Public SignMode As Integer = 2
    Public Const SingleSignMode As Integer = 1
    Public Const DoubleSignMode As Integer = 2
    ''' <summary>
    ''' Certificates for the first and second signer in double mode, assigned only in btnBack. Both
    ''' must be set before double signing runs.
    ''' </summary>
    Dim cert1 As X509Certificate2
    Dim cert2 As X509Certificate2
    ''' <summary>
    ''' Hash algorithm name passed to ApplySignature for each signer. The value depends on whether
    ''' that signer's certificate came from a file or from the store.
    ''' </summary>
    Dim visible1 As String = StringTable.EmptyText()
    Dim visible2 As String = StringTable.EmptyText()
    ''' <summary>
    ''' Selects which signer slot btnBack writes: Sign1Button sets 1, Sign2Button sets 2, and any
    ''' other value writes slot two.
    ''' </summary>
    Dim currentSigner As Integer = 0
    ''' <summary>
    ''' Each signer's saved position index, 0 to 6, using the same numbering as the Select Case in
    ''' ApplySignature.
    ''' </summary>
    Dim pagesize1 As Integer = 0
    Dim pagesize2 As Integer = 0
    ''' <summary>
    ''' Each array holds indexes 0 to 4, and only 1 to 4 are used: horizontal offset, vertical
    ''' offset, custom X and custom Y, all in inches.
    ''' </summary>
    Dim pdfPoX1(4) As Double
    Dim pdfPoX2(4) As Double
    ''' <summary>
    ''' Records whether each signer last used a certificate file rather than the store. It is
    ''' restored into the radio button when that signer's panel is reopened.
    ''' </summary>
    Dim chkskaeSign1 As Boolean = False
    Dim chkskaeSign2 As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Fills the certificate grid, clears the signer labels, sets half-inch offsets and the first
    ''' list entries, and shows only the option panel so a mode is chosen first.
    ''' </summary>
    Private Sub PdfSignForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        CertificateGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells

        Me.MaximizeBox = False
        Me.CenterToScreen()
        Certificate_Detil()
        lblTotPage.Text = StringTable.EmptyText()
        SigVisible.Checked = True
        Sign1NameLabel.Text = StringTable.EmptyText()
        Sign1LocationLabel.Text = StringTable.EmptyText()
        Sign1ExpireLabel.Text = StringTable.EmptyText()
        Sign1TypeLabel.Text = StringTable.EmptyText()
        Sign2NameLabel.Text = StringTable.EmptyText()
        Sign2LocationLabel.Text = StringTable.EmptyText()
        Sign2ExpireLabel.Text = StringTable.EmptyText()
        Sign2TypeLabel.Text = StringTable.EmptyText()
        HorizontalOffsetBox.Text = 0.5
        VerticalOffsetBox.Text = 0.5
        PositionComboBox.SelectedIndex = 0
        PaperSizeComboBox.SelectedIndex = 0
        CertificateDetailPanel.Visible = False
        MainPanel.Visible = False
        TwoSignPanel.Visible = False
        OptionPanel.Visible = True
        OptionPanel.BringToFront()
        ProceedButton.Focus()
    End Sub
    Private Sub button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button4.Click
        Dim op3 As New OpenFileDialog()

        op3 = New OpenFileDialog()

        op3.Filter = StringTable.PdfOpenFilter()
        op3.Title = StringTable.OpenDialogTitle()

        If (op3.ShowDialog() <> DialogResult.OK) Then
            Return
        End If

        ' The input path is uppercased. The output name is derived from it by replacing the
        ' extension text with the signed-file suffix.
        inputBox.Text = op3.FileName.ToUpper
        If App.Forms2.FileHelper.FileSystem.FileExists(inputBox.Text) Then
            ' The PDF is opened only to count its pages. The count becomes the default page number
            ' and the total shown on the label.
            Dim reader As New iTextSharp.text.pdf.PdfReader(inputBox.Text)
            tmpPageNo = reader.NumberOfPages
            reader.Close()
            reader.Dispose()
            If tmpPageNo > 0 Then
                lblTotPage.Text = StringTable.TotalPagesPrefix() & tmpPageNo & StringTable.PagesSuffix()
                txtPageNo.Text = tmpPageNo.ToString
            End If
            outputBox.Text = inputBox.Text.ToUpper.Replace(StringTable.PdfExtension(), StringTable.SignedFileSuffix())
        Else
            lblTotPage.Text = StringTable.EmptyText()
        End If

    End Sub
    ''' <summary>
    ''' Only sets the output path; nothing is written until signing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button5.Click
        Dim op4 As New SaveFileDialog()
        op4.Filter = StringTable.PdfSaveFilter()
        op4.Title = StringTable.SaveDialogTitle()

        If (op4.ShowDialog() <> DialogResult.OK) Then
            Return
        End If

        outputBox.Text = op4.FileName
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button2.Click
        Dim op1 As New OpenFileDialog()
        op1.Filter = StringTable.CertificateFileFilter()
        op1.Title = StringTable.OpenDialogTitle()

        ' Any result other than Cancel accepts the chosen path.
        If (op1.ShowDialog() <> DialogResult.Cancel) Then
            certTextBox.Text = op1.FileName
        End If
    End Sub
    ''' <summary>
    ''' Checks that both paths are filled, signs in the current mode, and then offers to open the
    ''' result.
    ''' </summary>
    Private Sub button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button1.Click
        Dim certo As X509Certificate2
        Dim cert_details As String = StringTable.EmptyText()
        If inputBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.SourceMissingMessage(), MsgBoxStyle.Information)
            inputBox.Focus()
            Return
        End If
        If outputBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.OutputMissingMessage(), MsgBoxStyle.Information)
            inputBox.Focus()
            Return
        End If
        Dim res As Boolean = False
        Dim fr1 As String = StringTable.EmptyText()
        Dim fr2 As String = StringTable.EmptyText()
        Dim frr As String = StringTable.EmptyText()
        Dim inputfile As String = inputBox.Text
        Dim outputfile As String = outputBox.Text
        ' Single mode takes the certificate and placement straight from the on-screen controls.
        If SignMode = 1 Then
            If PfxFileRadio.Checked = True Then
                Try
                    ' A wrong password or an unreadable file throws here; the message is shown and
                    ' nothing is signed.
                    certo = New X509Certificate2(certTextBox.Text, passwordBox.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Return
                End Try
                ' Compares today's date at midnight against NotAfter, so a certificate expiring
                ' later today still passes. For example, a NotAfter of 17:00 today is not earlier
                ' than today's date, so it is accepted.
                If DateTime.Now().Date > certo.NotAfter Then
                    MsgBox(StringTable.CertificateExpiredMessage() & certo.NotAfter.Day & StringTable.GetString1125() & certo.NotAfter.Month & StringTable.GetString1125() & certo.NotAfter.Year & StringTable.GetString1155() & certo.NotAfter.Hour & StringTable.GetString4732() & certo.NotAfter.Minute & StringTable.GetString1155() & certo.NotAfter.Second, MsgBoxStyle.Exclamation)
                    Return
                End If
                ' Verify checks the certificate chain with the platform's default policy; a false
                ' result stops signing.
                If certo.Verify Then
                    cert_details = StringTable.InitialPfxAlgorithm()
                    cert_details = StringTable.PfxAlgorithm()

                Else
                    MsgBox(StringTable.CertificateInvalidMessage(), MsgBoxStyle.Exclamation)
                    Return
                End If
            Else
                If CertificateGrid.CurrentRow Is Nothing Then
                    MsgBox(StringTable.CertificateInvalidMessage(), MsgBoxStyle.Exclamation)
                    Return
                End If
                ' This lookup works because Certificate_Detil stores each listed certificate at
                ' the same index as its grid row.
                certo = certificates(CertificateGrid.CurrentRow.Index)
                cert_details = StringTable.StoreAlgorithm()
            End If
            res = ApplySignature(inputfile, outputfile, StringTable.FirstSignatureField(), certo, cert_details, PositionComboBox.SelectedIndex, HorizontalOffsetBox.Value, VerticalOffsetBox.Value, CustomXBox.Value, CustomYBox.Value)
            ' The signer's simple name is used only in the success message.
            fr1 = certo.GetNameInfo(X509NameType.SimpleName, False)
            frr = fr1

        Else
            ' Names the intermediate file that carries the first signature and is then signed
            ' again into the output.
            Dim x As String = inputfile.ToUpper.Replace(StringTable.PdfExtension(), StringTable.IntermediateFileSuffix())
            ' Each signer's saved position index, offsets and custom X and Y are used, taken from
            ' pdfPoX1 or pdfPoX2. cert1 and cert2 must
            ' already be set through btnBack.
            If cert1 Is Nothing OrElse cert2 Is Nothing Then
                MsgBox(StringTable.CertificateInvalidMessage(), MsgBoxStyle.Exclamation)
                Return
            End If
            ' The first signature goes into the intermediate file. The second call reads that file
            ' and writes the output in append mode, so the first signature is kept.
            res = ApplySignature(inputfile, x, StringTable.FirstSignatureField(), cert1, visible1, pagesize1, pdfPoX1(1), pdfPoX1(2), pdfPoX1(3), pdfPoX1(4))
            fr1 = cert1.GetNameInfo(X509NameType.SimpleName, False)
            res = ApplySignature(x, outputfile, StringTable.SecondSignatureField(), cert2, visible2, pagesize2, pdfPoX2(1), pdfPoX2(2), pdfPoX2(3), pdfPoX2(4))
            fr2 = cert2.GetNameInfo(X509NameType.SimpleName, False)
            frr = fr1 + StringTable.SignerSeparator() + fr2
            Try
                ' A failure to remove the intermediate file is ignored, since the signed output is
                ' already written.
                App.Forms2.FileHelper.FileSystem.DeleteFile(x)
            Catch
            End Try
        End If
        If res Then
            If MsgBox(StringTable.SignedMessagePrefix() & outputfile & StringTable.SignedByText() & frr & StringTable.OpenDocumentQuestion(), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                ' Makes sure the tools path is set before checking that the viewer exists; Shell
                ' then opens the output in it.
                DataHelpers.EnsureToolsPath()
                If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.ToolPath) Then
                    Shell(DataHelpers.ToolPath & StringTable.ViewerArgumentPrefix() & outputfile & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
                Else
                    MsgBox(StringTable.ViewerMissingMessage(), MsgBoxStyle.Information)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Signs src into dest with one detached CMS signature and returns True. Any exception shows a
    ''' message, closes whatever reader and stream are open, and returns False. The page comes from
    ''' txtPageNo, the paper size from the custom width and height boxes, and the placement from
    ''' sign_position with offsets in inches.
    ''' </summary>
    Public Function ApplySignature(ByVal src As String, ByVal dest As String, ByVal fieldName As String, ByRef cert As X509Certificate2,
                    ByVal hashAlgorithm As String, ByVal sign_position As Integer, ByVal sign_x As Double, ByVal sign_y As Double,
                    Optional ByVal cust_x As Double = 0.0, Optional ByVal cust_y As Double = 0.0) As Boolean

        Dim reader As PdfReader = Nothing
        Dim fs As FileStream = Nothing
        Try
            Dim bcCert As New Org.BouncyCastle.X509.X509CertificateParser()
            ' The chain holds only the signer's own certificate, converted to BouncyCastle form
            ' from its DER bytes.
            Dim chain() As Org.BouncyCastle.X509.X509Certificate = {bcCert.ReadCertificate(cert.RawData)}
            ' Signing is done with this certificate's private key and the named hash algorithm.
            Dim pks As IExternalSignature = New X509Certificate2Signature(cert, hashAlgorithm)
            reader = New PdfReader(src)
            ' FileMode.Create replaces any existing dest file.
            fs = New FileStream(dest, FileMode.Create)
            Dim stmp As PdfSignatureAppearance
            Dim stmp1 As PdfStamper
            Dim signatureRectangle As iTextSharp.text.Rectangle

            signatureRectangle = reader.GetPageSize(CInt(txtPageNo.Text))

            Dim page_Width As Integer = 595
            Dim page_Height As Integer = 792
            ' Converts inches to points at 72 per inch. Assigning to Integer rounds the result, so
            ' 8.26 by 11.7 inches gives 595 by 842 points (from 594.72 and 842.4).
            page_Width = CustomWidthBox.Value * 72
            page_Height = CustomHeightBox.Value * 72

            ' The offsets are also in inches; 0.5 becomes 36 points.
            Dim tmp_signWidth As Integer = sign_x * 72
            Dim tmp_signHeight As Integer = sign_y * 72

            Dim new_X1 As Integer
            Dim new_Y1 As Integer
            Dim new_X2 As Integer
            Dim new_Y2 As Integer

            ' Builds a 100 by 50 point box measured from the bottom-left page origin. Positions: 0
            ' bottom-right, 1 bottom-left, 2 bottom centre, 3 top-left, 4 top-right, 5 top centre,
            ' 6 a custom point. With 8.5 by 11 inches and 0.5 offsets, case 0 gives X 476 to 576
            ' and Y 36 to 86; case 4 gives Y 706 to 756. An index outside 0 to 6 leaves all four
            ' values at zero.
            Select Case sign_position
                Case 0
                    new_X2 = page_Width - tmp_signWidth
                    new_X1 = new_X2 - 100
                    new_Y1 = tmp_signHeight
                    new_Y2 = new_Y1 + 50
                Case 1
                    new_X2 = tmp_signWidth + 100
                    new_X1 = tmp_signWidth
                    new_Y1 = tmp_signHeight
                    new_Y2 = new_Y1 + 50
                Case 2
                    ' The centre cases shift the box right of the page middle by the horizontal
                    ' offset. On a 612-point width with a 36-point offset, X runs from 292 to 392.
                    new_X2 = page_Width / 2 + tmp_signWidth + 50
                    new_X1 = page_Width / 2 + tmp_signWidth - 50
                    new_Y1 = tmp_signHeight
                    new_Y2 = new_Y1 + 50
                Case 3
                    new_X2 = tmp_signWidth + 100
                    new_X1 = tmp_signWidth
                    new_Y2 = page_Height - tmp_signHeight
                    new_Y1 = new_Y2 - 50
                Case 4
                    new_X2 = page_Width - tmp_signWidth
                    new_X1 = new_X2 - 100
                    new_Y2 = page_Height - tmp_signHeight
                    new_Y1 = new_Y2 - 50
                Case 5
                    new_X2 = page_Width / 2 + tmp_signWidth + 50
                    new_X1 = page_Width / 2 + tmp_signWidth - 50
                    new_Y2 = page_Height - tmp_signHeight
                    new_Y1 = new_Y2 - 50
                Case 6
                    ' For the custom point, X is custom X plus the horizontal offset, with 50
                    ' points either side, and the top edge is custom Y minus the vertical offset.
                    ' For example, custom 2 and 3 inches with 0.5 offsets gives X 130 to 230 and Y
                    ' 130 to 180.
                    new_X2 = cust_x * 72 + tmp_signWidth + 50
                    new_X1 = cust_x * 72 + tmp_signWidth - 50
                    new_Y2 = cust_y * 72 - tmp_signHeight
                    new_Y1 = new_Y2 - 50
            End Select


            Dim rect As New iTextSharp.text.Rectangle(new_X1, new_Y1, new_X2, new_Y2)

            rect.BackgroundColor = New BaseColor(255, 0, 0)
            rect.BorderColor = BaseColor.BLUE
            rect.GrayFill = 1
            rect.BorderWidth = 1

            stmp1 = Nothing
            stmp = Nothing

            ' The final True argument selects append mode, so the signature is added as an
            ' incremental update. This is what lets the second signature in double mode leave the
            ' first one valid.
            stmp1 = PdfStamper.CreateSignature(reader, fs, "\"c, Nothing, True)
            stmp = stmp1.SignatureAppearance

            ' The image is loaded from the application folder; if the file is missing this throws
            ' and the method ends in the failure branch.
            stmp.Image = iTextSharp.text.Image.GetInstance(Application.StartupPath & StringTable.SignatureImageFile())
            stmp.ImageScale = 0.5
            ' The contact text is built from the certificate's simple name and e-mail name.
            stmp.Contact = StringTable.ContactNamePrefix() & cert.GetNameInfo(X509NameType.SimpleName, False) & StringTable.ContactEmailPrefix() & cert.GetNameInfo(X509NameType.EmailName, False) & StringTable.GetString5209()
            stmp.SignatureRenderingMode = PdfSignatureAppearance.RenderingMode.DESCRIPTION
            ' The sign date is today's date at midnight, not the current time.
            stmp.SignDate = DateTime.Now().Date
            stmp.Acro6Layers = True
            stmp.CertificationLevel = PdfSignatureAppearance.NOT_CERTIFIED

            ' When the box is unchecked the signature is invisible and fieldName is not used.
            If SigVisible.Checked = True Then
                stmp.SetVisibleSignature(rect, CInt(Val(txtPageNo.Text)), fieldName)
            End If
            ' Produces a detached CMS signature with no CRL, OCSP or timestamp. An estimated size
            ' of 0 lets iTextSharp reserve its default space.
            MakeSignature.SignDetached(stmp, pks, chain, Nothing, Nothing, Nothing, 0, CryptoStandard.CMS)

            ' On success the stream and reader are closed here; the catch block closes them on
            ' failure.
            fs.Close()
            reader.Close()
            Return True
        Catch ex As Exception
            MsgBox(StringTable.SigningFailedMessage() & Err.Description, MsgBoxStyle.Exclamation)
            If fs IsNot Nothing Then fs.Close()
            If reader IsNot Nothing Then reader.Close()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Lists store certificates whose subject contains any of three keywords, showing the issued-to
    ''' and issued-by common names and the expiry date.
    ''' </summary>
    Private Sub Certificate_Detil()
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadOnly)
        Dim i As Integer = 0
        Dim a3 As Integer = 0
        CertificateGrid.Rows.Clear()
        ' The array is sized one above the store count, so every certificate the filter keeps
        ' fits.
        ReDim certificates(store.Certificates.Count)
        Dim a1 As X509Certificate2
        Dim mstring As String
        Dim cstring As String
        Dim a2 As Integer
        Dim a4 As Integer
        For i = 0 To store.Certificates.Count - 1
            a1 = store.Certificates(i)
            ' The first keyword is matched against the subject as it is, and the other two against
            ' the uppercased subject. A match at position 0 does not count, because the test is
            ' greater than zero.
            If a1.Subject.IndexOf(StringTable.SubjectKeyword1()) > 0 Or a1.Subject.ToUpper.IndexOf(StringTable.SubjectKeyword2()) > 0 Or a1.Subject.ToUpper.IndexOf(StringTable.SubjectKeyword3()) > 0 Then
                ' The name runs from just past the common-name key up to the next separator; when
                ' no separator follows, a4 falls back to the string length.
                a2 = a1.Subject.IndexOf(StringTable.CommonNameKey()) + 4
                a4 = a1.Subject.IndexOf(StringTable.GetString1076(), a2)
                If a4 < 0 Then a4 = a1.Subject.Length
                mstring = Mid(a1.Subject, a2, a4 - a2 + 1)
                a2 = a1.Issuer.IndexOf(StringTable.CommonNameKey()) + 4
                a4 = a1.Issuer.IndexOf(StringTable.GetString1076(), a2)
                If a4 < 0 Then a4 = a1.Issuer.Length
                cstring = Mid(a1.Issuer, a2, a4 - a2 + 1)
                ' The certificate is stored before its row is added. a3 then becomes the new row's
                ' index and is stepped past it, which keeps the array index equal to the row
                ' index.
                certificates(a3) = a1
                CertificateGrid.Rows.Add(1)
                a3 = CertificateGrid.RowCount - 1
                CertificateGrid.Item(IssueToColumn.Index, a3).Value = mstring
                CertificateGrid.Item(IssueByColumn.Index, a3).Value = cstring
                CertificateGrid.Item(ExpiryColumn.Index, a3).Value = CStr(a1.NotAfter)
                CertificateGrid.Item(SignTypeColumn.Index, a3).Value = StringTable.EmptyText()
                a3 += 1
            End If
        Next
        store.Close()
        CertificateGrid.Refresh()
    End Sub
    ''' <summary>
    ''' Switches between file and store: either the file panel is enabled and the grid disabled and
    ''' tinted, or the reverse.
    ''' </summary>
    Private Sub PfxFileRadio_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PfxFileRadio.CheckedChanged
        If PfxFileRadio.Checked Then
            PfxPanel.Enabled = True
            CertificateGrid.Enabled = False
            CertificateGrid.BackgroundColor = Color.MistyRose
        Else
            PfxPanel.Enabled = False
            CertificateGrid.Enabled = True
            CertificateGrid.BackgroundColor = Color.LightYellow
        End If
    End Sub
    ''' <summary>
    ''' Re-reads the store, discarding the previous list and array.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Me.Certificate_Detil()
    End Sub
    ''' <summary>
    ''' Val reads only the leading number of each text, so the check runs only when the total
    ''' label's text starts with a number. A page above the total shows a warning and returns focus
    ''' to the page box.
    ''' </summary>
    Private Sub txtPageNo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPageNo.LostFocus
        If Val(lblTotPage.Text) > 0 Then
            If Val(txtPageNo.Text) > Val(lblTotPage.Text) Then
                MsgBox(StringTable.PageOutOfRangeMessage())
                txtPageNo.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Changes the offset captions to match the edges the chosen position measures from. The custom
    ''' panel is hidden first, so leaving index 6 hides it again, and index 6 shows it.
    ''' </summary>
    Private Sub Position_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PositionComboBox.SelectedIndexChanged
        CustomPositionPanel.Visible = False

        Select Case PositionComboBox.SelectedIndex
            Case 0
                lblx.Text = StringTable.HorizontalCaption2()
                lbly.Text = StringTable.VerticalCaption1()
            Case 1
                lblx.Text = StringTable.GetCachedText12641()
                lbly.Text = StringTable.VerticalCaption1()
            Case 2
                lblx.Text = StringTable.GetCachedText12641()
                lbly.Text = StringTable.VerticalCaption1()
            Case 3
                lblx.Text = StringTable.GetCachedText12641()
                lbly.Text = StringTable.VerticalCaption2()
            Case 4
                lblx.Text = StringTable.HorizontalCaption2()
                lbly.Text = StringTable.VerticalCaption2()
            Case 5
                lblx.Text = StringTable.HorizontalCaption2()
                lbly.Text = StringTable.VerticalCaption2()
            Case 6
                CustomPositionPanel.Visible = True
                CustomPositionPanel.Enabled = True
                CustomXBox.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Preset entries fill in the paper size in inches and keep the custom panel disabled; only
    ''' index 8 enables it for manual entry. ApplySignature reads these boxes every time it signs.
    ''' </summary>
    Private Sub size_selectedindexchangeed(ByVal sender As Object, ByVal e As EventArgs) Handles PaperSizeComboBox.SelectedIndexChanged
        CustomSizePanel.Enabled = False
        Select Case PaperSizeComboBox.SelectedIndex
            Case 0
                CustomWidthBox.Text = 8.5
                CustomHeightBox.Text = 11
            Case 1
                CustomWidthBox.Text = 8.26
                CustomHeightBox.Text = 11.7
            Case 2
                CustomWidthBox.Text = 8.5
                CustomHeightBox.Text = 14
            Case 3
                CustomWidthBox.Text = 11
                CustomHeightBox.Text = 17
            Case 4
                CustomWidthBox.Text = 33.125
                CustomHeightBox.Text = 46.75
            Case 5
                CustomWidthBox.Text = 23.375
                CustomHeightBox.Text = 33.125
            Case 6
                CustomWidthBox.Text = 16.5
                CustomHeightBox.Text = 23.375
            Case 7
                CustomWidthBox.Text = 11.75
                CustomHeightBox.Text = 16.5
            Case 8
                CustomSizePanel.Enabled = True
                CustomWidthBox.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Saves the certificate and placement from the certificate panel into signer one's fields when
    ''' currentSigner is 1, otherwise into signer two's. It then returns to the two-signer panel.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
        ' The store path needs a selected row; a file certificate is checked below when it is
        ' loaded.
        If PfxFileRadio.Checked = False AndAlso CertificateGrid.CurrentRow Is Nothing Then
            MsgBox(StringTable.CertificateInvalidMessage(), MsgBoxStyle.Exclamation)
            Return
        End If
        If currentSigner = 1 Then

            If PfxFileRadio.Checked = True Then
                Sign1TypeLabel.Text = StringTable.PfxSignType()
                chkskaeSign1 = True
                Try
                    ' Opening the file with the password can throw; the message is shown and the
                    ' certificate panel stays open.
                    cert1 = New X509Certificate2(certTextBox.Text, passwordBox.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Return
                End Try


                If DateTime.Now().Date > cert1.NotAfter Then
                    MsgBox(StringTable.CertificateExpiredMessage() & cert1.NotAfter.Day & StringTable.GetString1125() & cert1.NotAfter.Month & StringTable.GetString1125() & cert1.NotAfter.Year & StringTable.GetString1155() & cert1.NotAfter.Hour & StringTable.GetString4732() & cert1.NotAfter.Minute & StringTable.GetString1155() & cert1.NotAfter.Second, MsgBoxStyle.Exclamation)
                    Return
                End If

                If cert1.Verify Then
                    visible1 = StringTable.InitialPfxAlgorithm()
                    visible1 = StringTable.PfxAlgorithm()
                Else
                    MsgBox(StringTable.CertificateInvalidMessage(), MsgBoxStyle.Exclamation)
                    Return
                End If

            Else
                chkskaeSign1 = False
                Sign1TypeLabel.Text = StringTable.StoreSignType()
                cert1 = certificates(CertificateGrid.CurrentRow.Index)
                visible1 = StringTable.StoreAlgorithm()
            End If

            Sign1NameLabel.Text = cert1.GetNameInfo(X509NameType.SimpleName, False)
            Sign1LocationLabel.Text = PositionComboBox.Text
            Sign1ExpireLabel.Text = StringTable.ExpiresOnPrefix() & cert1.NotAfter.Day & StringTable.GetString1125() & cert1.NotAfter.Month & StringTable.GetString1125() & cert1.NotAfter.Year & StringTable.GetString1155() & cert1.NotAfter.Hour & StringTable.GetString4732() & cert1.NotAfter.Minute & StringTable.GetString1155() & cert1.NotAfter.Second
            ' The position index and four numeric entries are copied so the sign button can place
            ' this signer later, independently of the panel's current values.
            pagesize1 = PositionComboBox.SelectedIndex
            pdfPoX1(1) = HorizontalOffsetBox.Value
            pdfPoX1(2) = VerticalOffsetBox.Value
            pdfPoX1(3) = CustomXBox.Value
            pdfPoX1(4) = CustomYBox.Value

        Else
            If Me.PfxFileRadio.Checked = True Then
                chkskaeSign2 = True
                Sign2TypeLabel.Text = StringTable.PfxSignType()

                Try
                    cert2 = New X509Certificate2(certTextBox.Text, passwordBox.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Return
                End Try
                If DateTime.Now().Date > cert2.NotAfter Then
                    MsgBox(StringTable.CertificateExpiredMessage() & cert2.NotAfter.Day & StringTable.GetString1125() & cert2.NotAfter.Month & StringTable.GetString1125() & cert2.NotAfter.Year & StringTable.GetString1155() & cert2.NotAfter.Hour & StringTable.GetString4732() & cert2.NotAfter.Minute & StringTable.GetString1155() & cert2.NotAfter.Second, MsgBoxStyle.Exclamation)
                    Return
                End If
                If cert2.Verify Then
                    visible2 = StringTable.InitialPfxAlgorithm()
                    visible2 = StringTable.PfxAlgorithm()

                Else
                    MsgBox(StringTable.CertificateInvalidMessage(), MsgBoxStyle.Exclamation)
                    Return
                End If

            Else
                chkskaeSign2 = False
                Sign2TypeLabel.Text = StringTable.StoreSignType()

                cert2 = certificates(CertificateGrid.CurrentRow.Index)
                visible2 = StringTable.StoreAlgorithm()
            End If

            ' This mirrors signer one's branch, writing to the second slot's fields and labels.
            Sign2NameLabel.Text = cert2.GetNameInfo(X509NameType.SimpleName, False)
            Sign2LocationLabel.Text = PositionComboBox.Text
            Sign2ExpireLabel.Text = StringTable.ExpiresOnPrefix() & cert2.NotAfter.Day & StringTable.GetString1125() & cert2.NotAfter.Month & StringTable.GetString1125() & cert2.NotAfter.Year & StringTable.GetString1155() & cert2.NotAfter.Hour & StringTable.GetString4732() & cert2.NotAfter.Minute & StringTable.GetString1155() & cert2.NotAfter.Second
            pagesize2 = PositionComboBox.SelectedIndex
            pdfPoX2(1) = HorizontalOffsetBox.Value
            pdfPoX2(2) = VerticalOffsetBox.Value
            pdfPoX2(3) = CustomXBox.Value
            pdfPoX2(4) = CustomYBox.Value

        End If
        CertificateDetailPanel.SendToBack()
        CertificateDetailPanel.Visible = False
        TwoSignPanel.BringToFront()
        TwoSignPanel.Visible = True
    End Sub
    ''' <summary>
    ''' Sets the slot, swaps panels and reloads signer one's saved choices into the controls.
    ''' Setting the radio and the position index fires their change handlers, which update the
    ''' panels and captions.
    ''' </summary>
    Private Sub btnSign1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Sign1Button.Click
        currentSigner = 1
        TwoSignPanel.SendToBack()
        TwoSignPanel.Visible = False
        CertificateDetailPanel.BringToFront()
        CertificateDetailPanel.Visible = True
        Me.PfxFileRadio.Checked = chkskaeSign1
        HorizontalOffsetBox.Text = pdfPoX1(1)
        VerticalOffsetBox.Text = pdfPoX1(2)
        CustomXBox.Text = pdfPoX1(3)
        CustomYBox.Text = pdfPoX1(4)
        PositionComboBox.SelectedIndex = pagesize1
    End Sub
    ''' <summary>
    ''' Same as Sign1Button, but for signer two's saved fields.
    ''' </summary>
    Private Sub btnSign2_click(ByVal sender As Object, ByVal e As EventArgs) Handles Sign2Button.Click
        currentSigner = 2
        TwoSignPanel.SendToBack()
        TwoSignPanel.Visible = False
        CertificateDetailPanel.BringToFront()
        CertificateDetailPanel.Visible = True
        Me.PfxFileRadio.Checked = chkskaeSign2
        HorizontalOffsetBox.Text = pdfPoX2(1)
        VerticalOffsetBox.Text = pdfPoX2(2)
        CustomXBox.Text = pdfPoX2(3)
        CustomYBox.Text = pdfPoX2(4)
        PositionComboBox.SelectedIndex = pagesize2
    End Sub
    ''' <summary>
    ''' Double mode gives both signers half-inch offsets and positions 0 and 1, so by default they
    ''' land in different bottom corners. Single mode opens the certificate panel directly and hides
    ''' the back button that double mode uses to save a signer.
    ''' </summary>
    Private Sub btnProceed_click(ByVal sender As Object, ByVal e As EventArgs) Handles ProceedButton.Click
        If DoubleSignRadio.Checked Then
            SignMode = 2
            MainPanel.Visible = True
            TwoSignPanel.Visible = True
            TwoSignPanel.BringToFront()
            OptionPanel.Visible = False
            CertificateDetailPanel.Visible = False
            btnBack.Visible = True

            pdfPoX1(1) = 0.5
            pdfPoX1(2) = 0.5
            pdfPoX2(1) = 0.5
            pdfPoX2(2) = 0.5
            pagesize1 = 0
            pagesize2 = 1
        Else
            SignMode = 1
            MainPanel.Visible = True
            CertificateDetailPanel.Visible = True
            CertificateDetailPanel.BringToFront()
            OptionPanel.Visible = False
            TwoSignPanel.Visible = False
            btnBack.Visible = False
            HorizontalOffsetBox.Text = 0.5
            VerticalOffsetBox.Text = 0.5

        End If
    End Sub

End Class
End Namespace
