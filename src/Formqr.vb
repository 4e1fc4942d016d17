' Mirrors every edit of txtQR into the QR image control, which redraws the code from that text.
' The save button writes the control's current picture as a JPEG to a path the user picks.
Imports Gma.QrCodeNet.Encoding

Public Class Formqr

    Private Sub txtQR_TextChanged(sender As Object, e As EventArgs) Handles txtQR.TextChanged
        QrCodeImgControl1.Text = txtQR.Text


    End Sub


    Private Sub Button1qr_Click(sender As Object, e As EventArgs) Handles Button1qr.Click
        Try
            ' The image is cloned so that disposing it at the end of the Using block leaves the
            ' control's own image intact.
            Using img As Image = CType(QrCodeImgControl1.Image.Clone(), Image), guardar As New SaveFileDialog
                guardar.AddExtension = True
                guardar.Filter = "Imagen JPG (*.jpg)|*.jpg"
                guardar.ShowDialog()
                ' Cancelling a new dialog leaves FileName empty, so nothing is saved.
                If Not String.IsNullOrEmpty(guardar.FileName) Then
                    img.Save(guardar.FileName, Imaging.ImageFormat.Jpeg)
                End If
            End Using
        Catch ex As Exception
            MsgBox("Error al guardar la imagen debido a: " & ex.ToString)
        End Try


    End Sub

    Private Sub Formqr_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
