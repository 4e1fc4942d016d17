Imports System.IO

' FrmMain (started by name) and the forms it opens: FrmDownload and FrmDecompress.
Public Class ToolsTests
    Public Sub New()
        ' Relative paths such as pack.bin and taller resolve inside the run's working folder.
        Directory.SetCurrentDirectory(Ui.WorkFolder)
    End Sub

    <Fact>
    Public Sub MainButtonsOpenDownloadAndCompressForms()
        Ui.Run(Sub()
                   Dim main = Ui.Forms().FrmMain
                   main.Show()
                   main.BtnDownload.PerformClick()
                   main.BtnDecompress.PerformClick()
                   ' Both forms stay visible together: opening the second does not close the
                   ' first, and FrmMain stays open.
                   Assert.True(Ui.Forms().FrmDownload.Visible)
                   Assert.True(Ui.Forms().FrmDecompress.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DownloadWritesTheServedBytes()
        ' 5000 bytes of the values 0 to 250 repeating; for example, byte 251 is 0 again. The file
        ' is compared byte for byte at the end.
        Dim served = Enumerable.Range(0, 5000).Select(Function(i) CByte(i Mod 251)).ToArray()
        Dim root = Ui.Serve(New Dictionary(Of String, Byte()) From {{"recursos/pack.bin", served}})
        ' The file is deleted first, so a copy left by an earlier run cannot make the final check
        ' pass.
        File.Delete("pack.bin")
        Ui.Run(Sub()
                   Dim main = Ui.Forms().FrmMain
                   main.Show()
                   main.BtnDownload.PerformClick()
                   Dim download = Ui.Forms().FrmDownload
                   download.TxtUrl.Text = root & "recursos/pack.bin"
                   download.TxtFile.Text = "pack.bin"
                   Assert.Equal({"Listo"}, Ui.Click(download.BtnDownload))
                   download.TxtUrl.Text = root & "no-existe.bin"
                   download.TxtFile.Text = "otro.bin"
                   ' Serve answers 404 for any path it does not hold. The single message must
                   ' contain that status code.
                   Assert.Contains("404", Ui.Click(download.BtnDownload).Single())
                   download.TxtUrl.Text = ""
                   ' The file box still holds otro.bin, so the refusal comes from the empty
                   ' address alone.
                   Assert.Equal({"Campos direccion y archivo no pueden estar vacios!!"}, Ui.Click(download.BtnDownload))
               End Sub)
        ' Only the first download's file is checked, after the UI thread has finished.
        Assert.Equal(served, File.ReadAllBytes("pack.bin"))
    End Sub

    <Fact>
    Public Sub CompressThenDecompressGivesBackTheFiles()
        ' The folder tree is rebuilt with a nested folder, so compressing must also keep
        ' subfolders and their bytes.
        If Directory.Exists("taller") Then Directory.Delete("taller", True)
        File.Delete("taller.zip")
        Directory.CreateDirectory("taller/fotos")
        File.WriteAllText("taller/notas.txt", "revisar frenos")
        File.WriteAllBytes("taller/fotos/a.bin", {1, 2, 3})
        Ui.Run(Sub()
                   Dim tools = Ui.Forms().FrmDecompress
                   tools.Show()
                   tools.TxtPath.Text = "taller"
                   Assert.Equal({"Listo"}, Ui.Click(tools.BtnCompress))
                   ' The source folder is deleted after taller.zip is written. Decompressing
                   ' therefore has to recreate both files from the archive.
                   Directory.Delete("taller", True)
                   tools.TxtPath.Text = "taller.zip"
                   Assert.Equal({"Listo"}, Ui.Click(tools.BtnDecompress))
               End Sub)
        Assert.Equal("revisar frenos", File.ReadAllText("taller/notas.txt"))
        Assert.Equal({CByte(1), CByte(2), CByte(3)}, File.ReadAllBytes("taller/fotos/a.bin"))
    End Sub

    <Fact>
    Public Sub EmptyOrMissingPathIsRefused()
        Ui.Run(Sub()
                   Dim tools = Ui.Forms().FrmDecompress
                   tools.Show()
                   ' TxtPath starts empty, so compressing is refused. A .zip name that does not
                   ' exist is refused for decompressing.
                   Assert.Equal({"Indique una carpeta que exista!!"}, Ui.Click(tools.BtnCompress))
                   tools.TxtPath.Text = "no-existe.zip"
                   Assert.Equal({"Indique un archivo .zip que exista!!"}, Ui.Click(tools.BtnDecompress))
               End Sub)
    End Sub

    <Fact>
    Public Sub HerramientasOpensCompressFormAndVolverComesBack()
        ' This class's constructor does not seed the login, so this test writes the ABC123 record
        ' itself before logging in.
        Ui.SeedLogin()
        Ui.Run(Sub()
                   ' Herramientas (Button2) hides the login screen and opens FrmDecompress.
                   ' BtnBack shows the login screen again.
                   Dim tools = Ui.OpenFromLogin(Of Downloader.FrmDecompress)(Function(login) login.Button2)
                   Assert.False(Ui.Forms().Form2.Visible)
                   tools.BtnBack.PerformClick()
                   Assert.True(Ui.Forms().Form2.Visible)
               End Sub)
    End Sub
End Class
