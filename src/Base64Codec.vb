' Converts between Base64 text and bitmaps, always encoding as JPEG. The two methods share no
' state. On any exception, each shows a message box and returns its default: Nothing for the
' decoder and an empty string for the encoder.
Imports System.Drawing.Imaging
Imports System.IO
Public Class Base64Codec

    Public Function GetImageFromBase64(ByVal Base64String As Object) As Bitmap
        Dim bytes As Byte()
        Dim img As Bitmap = Nothing
        Try
            If String.Empty <> Base64String Then
                bytes = Convert.FromBase64String(CStr(Base64String))
                ' The stream stays open: the bitmap reads from it for as long as the bitmap is used.
                Dim ms As New MemoryStream(bytes)
                img = CType(Image.FromStream(ms), Bitmap)
                ' A successful decode also writes a JPEG copy to a new temporary file, and that
                ' file's path is not kept.
                If Not IsNothing(img) Then img.Save(Path.GetTempFileName(), ImageFormat.Jpeg)
            End If
        Catch ex As Exception
            ' If decoding fails before the assignment, img stays Nothing for the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Return img
    End Function

    Public Function ConvertImageToBase64(ByVal ImageInput As Image) As String
        Dim result As String = String.Empty
        Try
            Dim ms As New MemoryStream()
            ' The image is re-encoded as JPEG whatever its source format, so the resulting Base64
            ' is lossy.
            ImageInput.Save(ms, ImageFormat.Jpeg)
            result = Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Return result
    End Function

    End Class
