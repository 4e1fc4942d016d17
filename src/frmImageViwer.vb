' Converts images to and from Base64 text through the Base64Codec instance. Decoding turns the
' text box contents into the picture box image. Encoding reloads the file named in txtfilename and
' puts its Base64 text in the text box. Browsing sets that file name and previews the file.
' Closing the form deletes a temp image file.
Imports System.IO
Imports Downloader.Base64Codec

Public Class frmImageViwer
    Dim objBase64Codec As New Base64Codec

    Private ButtonToolTip As New ToolTip

    Private Sub btnDownConv_Click(sender As Object, e As EventArgs) Handles btnDownConv.Click
        Try
            PictureBoxImage.Image = objBase64Codec.GetImageFromBase64(txtBase64Input.Text)
            txtfilename.Text = Path.GetTempPath() + "prueba.png"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnUpConv_Click(sender As Object, e As EventArgs) Handles btnUpConv.Click
        Try
            ' Image.FromFile keeps the file locked while the image lives, so the Using block
            ' disposes it as soon as its Base64 text is built.
            Using objImage As Image = Image.FromFile(txtfilename.Text)
                txtBase64Input.Text = objBase64Codec.ConvertImageToBase64(objImage)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim dialog As New OpenFileDialog
        Try
            dialog.InitialDirectory = Path.GetTempPath()
            dialog.Filter = "jpeg files (*.jpg)|*.jpg|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so 2 preselects "All files".
            dialog.FilterIndex = 2
            dialog.RestoreDirectory = True
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtfilename.Text = dialog.FileName
                ' The old image is disposed only after the new one is assigned, so the picture box
                ' never holds a disposed image. If FromFile throws, the old image stays displayed.
                Dim old As Image = PictureBoxImage.Image
                PictureBoxImage.Image = System.Drawing.Image.FromFile(txtfilename.Text)
                If old IsNot Nothing Then old.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub
    Private Sub ClearFile()
        Try
            Dim imagetempfile As String
            Const imagetempfilename = "\TempImg.jpg"
            imagetempfile = Path.GetTempPath() & imagetempfilename
            ' File.Delete does not throw when the file is absent, so only path or access errors
            ' reach the message box.
            File.Delete(imagetempfile)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Private Sub frmImageViwer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ClearFile()
    End Sub

    Private Sub txtBase64Input_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBase64Input.KeyPress
        ' Ctrl+A arrives as character code 1; it selects all text and is marked handled to
        ' suppress the beep.
        If Asc(e.KeyChar) = 1 Then
            With txtBase64Input
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
                e.Handled = True
            End With
        End If
    End Sub

    Private Sub btnUpConv_MouseEnter(sender As Object, e As EventArgs) Handles btnUpConv.MouseEnter
        ' The tooltip appears 30 pixels right of the button and hides after 1000 ms.
        ButtonToolTip.Show("Convert Image to Base64", btnUpConv, 30, 0, 1000)
    End Sub

    Private Sub btnDownConv_MouseEnter(sender As Object, e As EventArgs) Handles btnDownConv.MouseEnter
        ButtonToolTip.Show("Convert Base64 to Image", btnDownConv, 30, 1, 1000)
    End Sub
End Class
