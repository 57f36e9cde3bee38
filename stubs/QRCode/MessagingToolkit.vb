' Stand-in for MessagingToolkit.QRCode and MessagingToolkit.Barcode, which no registry serves.
' Only the members the project calls; the codes are drawn by the ZXing.Net package.
Imports System.Drawing
Imports System.Text

Namespace MessagingToolkit.QRCode.Codec

    ''' <summary>Draws a text as a QR code image, four pixels a module.</summary>
    Public Class QRCodeEncoder
        ''' <summary>0 lets the encoder pick the smallest version that holds the text.</summary>
        Public Property QRCodeVersion As Integer
        Private Const QRCodeScale As Integer = 4

        Public Function Encode(ByVal content As String, ByVal encoding As Encoding) As Bitmap
            Dim options As New ZXing.QrCode.QrCodeEncodingOptions With {.CharacterSet = encoding.WebName, .Margin = 0}
            If QRCodeVersion > 0 Then options.QrVersion = QRCodeVersion
            Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.QR_CODE, .Options = options}
            Dim modules = writer.Encode(content).Width
            options.Width = modules * QRCodeScale
            options.Height = modules * QRCodeScale
            Return writer.Write(content)
        End Function
    End Class

End Namespace

Namespace MessagingToolkit.Barcode

    Public Enum BarcodeFormat
        CODE_128
    End Enum

    Public Class BarcodeEncoder
        ''' <summary>Draws content as a barcode of the given size and colours, with the text under it when includeLabel is set.</summary>
        Public Shared Function DoEncode(ByVal format As BarcodeFormat, ByVal content As String, ByVal includeLabel As Boolean,
                                        ByVal foreColor As Color, ByVal backColor As Color, ByVal width As Integer, ByVal height As Integer) As Image
            Dim writer As New ZXing.BarcodeWriter With {
                .Format = ZXing.BarcodeFormat.CODE_128,
                .Options = New ZXing.Common.EncodingOptions With {.Width = width, .Height = height, .PureBarcode = Not includeLabel},
                .Renderer = New ZXing.Rendering.BitmapRenderer With {.Foreground = foreColor, .Background = backColor}}
            Return writer.Write(content)
        End Function
    End Class

End Namespace
