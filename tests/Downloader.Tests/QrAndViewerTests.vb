Imports System.IO

' Formqr and frmImageViwer, started by name.
Public Class QrAndViewerTests
    Public Sub New()
        ' Each test runs in the run's working folder, so relative names such as qr.jpg and
        ' muestra.png resolve there.
        Directory.SetCurrentDirectory(Ui.WorkFolder)
    End Sub

    ''' <summary>Dark or light for each pixel: a JPEG's small colour shifts leave a QR code the same.</summary>
    Private Shared Function Pixels(picture As Image) As String
        Using bitmap As New Bitmap(picture)
            ' Rows are read top to bottom and each row left to right. Two images give equal
            ' strings only when their dark and light patterns agree in that order.
            Return String.Concat(From y In Enumerable.Range(0, bitmap.Height), x In Enumerable.Range(0, bitmap.Width) Select If(bitmap.GetPixel(x, y).GetBrightness() < 0.5, "#", " "))
        End Using
    End Function

    <Fact>
    Public Sub QrRedrawsForEachTextAndGuardarSavesIt()
        Dim saved = Path.GetFullPath("qr.jpg")
        File.Delete(saved)
        Ui.Run(Sub()
                   Dim form = Ui.Forms().Formqr
                   form.Show()
                   form.txtQR.Text = "CH-100"
                   Dim first = Pixels(form.QrCodeImgControl1.Image)
                   ' Changing the text alone redraws the code, with no button press; the pattern
                   ' must differ from the first one.
                   form.txtQR.Text = "https://taller.example/patin/CH-100"
                   Assert.NotEqual(first, Pixels(form.QrCodeImgControl1.Image))
                   ' The save dialog is answered with the full path and shows no message. The
                   ' second click cancels its dialog, also with no message, and leaves the written
                   ' file unchanged.
                   Assert.Empty(Ui.Click(form.Button1qr, saved))
                   Assert.Empty(Ui.Click(form.Button1qr, "Cancel"))
                   Using written = Image.FromFile(saved)
                       Assert.Equal(Pixels(form.QrCodeImgControl1.Image), Pixels(written))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewerTurnsBase64IntoAPictureAndBack()
        ' A blank 37 by 21 PNG is made, so that the round trip can be checked by size alone.
        Using picture As New Bitmap(37, 21)
            picture.Save("muestra.png", Imaging.ImageFormat.Png)
        End Using
        Ui.Run(Sub()
                   Dim viewer = Ui.Forms().frmImageViwer
                   viewer.Show()
                   viewer.txtBase64Input.Text = Convert.ToBase64String(File.ReadAllBytes("muestra.png"))
                   Assert.Empty(Ui.Click(viewer.btnDownConv))
                   Assert.Equal(New Size(37, 21), viewer.PictureBoxImage.Image.Size)

                   viewer.txtfilename.Text = "muestra.png"
                   viewer.txtBase64Input.Text = ""
                   ' This runs the other way: the file named in txtfilename is encoded into the
                   ' box. Decoding that text with I2BB2I must give back a 37 by 21 picture.
                   Assert.Empty(Ui.Click(viewer.btnUpConv))
                   Assert.Equal(New Size(37, 21), Downloader.I2BB2I.Base64ToImage(viewer.txtBase64Input.Text).Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewerShowsAnErrorAndNoPictureForBadText()
        Ui.Run(Sub()
                   Dim viewer = Ui.Forms().frmImageViwer
                   viewer.Show()
                   viewer.txtBase64Input.Text = "esto no es base64!"
                   ' Text that is not Base64 gives exactly one message box and sets no picture.
                   Assert.Single(Ui.Click(viewer.btnDownConv))
                   Assert.Null(viewer.PictureBoxImage.Image)
               End Sub)
    End Sub
End Class
