Imports System.Drawing
Imports System.IO
Public Class I2BB2I
    Public Shared Function ImageToByteArray(ByVal img As Image) As Byte()
        Using ms As New MemoryStream()
            ' RawFormat keeps the source encoding instead of choosing a new one.
            img.Save(ms, img.RawFormat)
            Return ms.ToArray()
        End Using
    End Function

    Public Shared Function ImageToBase64(ByVal img As Image) As String

        ' Base64 output is four characters per three bytes, so 300 bytes give 400 characters.
        Return Convert.ToBase64String(ImageToByteArray(img))

    End Function

    Public Shared Function ByteArrayToImage(ByVal data As Byte()) As Image
        ' The stream stays open: the image reads from it for as long as the image is used.
        Return Image.FromStream(New MemoryStream(data))
    End Function

    Public Shared Function Base64ToImage(ByVal text As String) As Image

        ' Text that is not valid Base64 raises FormatException here.
        Return ByteArrayToImage(Convert.FromBase64String(text))

    End Function

End Class
