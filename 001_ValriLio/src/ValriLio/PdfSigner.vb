Imports System.IO
Imports iTextSharp.text.pdf
Imports Org.BouncyCastle.Pkcs

Namespace ValriLio
''' <summary>
''' PDF signer (MDISAcc, Tools): a PDF signed with the signer's certificate - its key and chain read
''' from the certificate file (PKCS#12, as the signing token exports it) with its password - through
''' the iTextSharp package, the signature shown on the last page with its reason and place, into a
''' new file (the PDF's name with _SIGNED, unless another is given).
''' </summary>
Public Class PdfSigner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtPdf As New TextBox With {.Location = New Point(120, 12), .Width = 380}
    Friend WithEvents BtnPdf As New Button With {.Text = "...", .Location = New Point(505, 11), .Size = New Size(30, 23)}
    Friend WithEvents TxtOutput As New TextBox With {.Location = New Point(120, 40), .Width = 415}
    Friend WithEvents TxtCert As New TextBox With {.Location = New Point(120, 68), .Width = 380}
    Friend WithEvents BtnCert As New Button With {.Text = "...", .Location = New Point(505, 67), .Size = New Size(30, 23)}
    Friend WithEvents TxtPassword As New TextBox With {.Location = New Point(120, 96), .Width = 200, .UseSystemPasswordChar = True}
    Friend WithEvents TxtReason As New TextBox With {.Location = New Point(120, 124), .Width = 415}
    Friend WithEvents TxtLocation As New TextBox With {.Location = New Point(120, 152), .Width = 415}
    Friend WithEvents BtnSign As New Button With {.Text = "F10. &Sign", .Location = New Point(340, 185), .Size = New Size(95, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(440, 185), .Size = New Size(95, 28)}

    Public Sub New()
        Text = "PDF SIGNER" : KeyPreview = True : ClientSize = New Size(550, 225)
        FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterScreen
        Dim Y As Integer = 15
        For Each Caption As String In {"PDF file", "Signed file", "Certificate", "Password", "Reason", "Location"}
            Controls.Add(New Label With {.Text = Caption, .Location = New Point(12, Y), .AutoSize = True}) : Y += 28
        Next
        Controls.AddRange(New Control() {TxtPdf, BtnPdf, TxtOutput, TxtCert, BtnCert, TxtPassword, TxtReason, TxtLocation, BtnSign, BtnExit})
    End Sub

    Private Sub PdfSigner_Load(sender As Object, e As EventArgs) Handles Me.Load
        TxtLocation.Text = CompArr(CCITY) & ""
    End Sub

    Private Sub PdfSigner_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSign.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles BtnPdf.Click
        Dim Dlg As New OpenFileDialog With {.Filter = "PDF files (*.pdf)|*.pdf", .Title = "PDF file to sign"}
        If Dlg.ShowDialog = DialogResult.OK Then TxtPdf.Text = Dlg.FileName
    End Sub

    Private Sub TxtPdf_TextChanged(sender As Object, e As EventArgs) Handles TxtPdf.TextChanged
        TxtOutput.Text = IIf(TxtPdf.Text.Trim = "", "", Path.Combine(Path.GetDirectoryName(TxtPdf.Text) & "", Path.GetFileNameWithoutExtension(TxtPdf.Text) & "_SIGNED.pdf"))
    End Sub

    Private Sub BtnCert_Click(sender As Object, e As EventArgs) Handles BtnCert.Click
        Dim Dlg As New OpenFileDialog With {.Filter = "Certificate files (*.pfx;*.p12)|*.pfx;*.p12", .Title = "Signer's certificate"}
        If Dlg.ShowDialog = DialogResult.OK Then TxtCert.Text = Dlg.FileName
    End Sub

    ''' <summary>
    ''' Signs the PDF when it and the certificate can be read, the password opens the certificate
    ''' and the certificate is still valid; says what stands in the way otherwise.
    ''' </summary>
    Private Sub BtnSign_Click(sender As Object, e As EventArgs) Handles BtnSign.Click
        If Not File.Exists(TxtPdf.Text) Then
            MsgBox("SELECT THE PDF FILE TO SIGN !", MsgBoxStyle.Critical) : TxtPdf.Focus() : Exit Sub
        ElseIf Not File.Exists(TxtCert.Text) Then
            MsgBox("SELECT THE SIGNER'S CERTIFICATE !", MsgBoxStyle.Critical) : TxtCert.Focus() : Exit Sub
        End If
        Dim Store As Pkcs12Store = New Pkcs12StoreBuilder().Build()
        Try
            Using Fs As New FileStream(TxtCert.Text, FileMode.Open, FileAccess.Read)
                Store.Load(Fs, TxtPassword.Text.ToCharArray)
            End Using
        Catch
            MsgBox("THE CERTIFICATE CANNOT BE OPENED WITH THIS PASSWORD !", MsgBoxStyle.Critical) : TxtPassword.Focus() : Exit Sub
        End Try
        Dim KeyAlias As String = Store.Aliases.Cast(Of String).FirstOrDefault(Function(A) Store.IsKeyEntry(A))
        If KeyAlias Is Nothing Then
            MsgBox("THE CERTIFICATE HOLDS NO SIGNING KEY !", MsgBoxStyle.Critical) : Exit Sub
        End If
        Dim Chain = Store.GetCertificateChain(KeyAlias).Select(Function(C) C.Certificate).ToArray
        If Chain(0).NotAfter < Now Then
            MsgBox("THE CERTIFICATE EXPIRED ON " & Format(Chain(0).NotAfter, "dd/MM/yyyy") & " !", MsgBoxStyle.Critical) : Exit Sub
        End If
        Try
            Dim Reader As New PdfReader(TxtPdf.Text, Nothing)
            Using Out As New FileStream(TxtOutput.Text, FileMode.Create)
                Dim Stamper As PdfStamper = PdfStamper.CreateSignature(Reader, Out, Chr(0))
                Dim Sap As PdfSignatureAppearance = Stamper.SignatureAppearance
                Sap.Reason = TxtReason.Text : Sap.Location = TxtLocation.Text
                Sap.SetVisibleSignature(New iTextSharp.text.Rectangle(36, 36, 236, 96), Reader.NumberOfPages, Nothing)
                Sap.SetCrypto(Store.GetKey(KeyAlias).Key, Chain, Nothing, PdfSignatureAppearance.SelfSigned)
                Stamper.Close()
            End Using
            Reader.Close()
            MsgBox("PDF SIGNED" & vbCrLf & TxtOutput.Text, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("ERR/PDFSIGN" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
