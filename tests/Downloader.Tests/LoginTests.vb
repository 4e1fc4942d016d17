Imports System.IO
Imports System.Reflection

''' <summary>
''' xUnit builds a new instance for each test, so this constructor reseeds the tree with only the
''' ABC123 record and rewrites foto.png before every test. Tests that need other codes add them
''' after it runs.
''' </summary>
Public Class LoginTests
    Public Sub New()
        Ui.SeedLogin()
    End Sub

    <Fact>
    Public Sub ValidCodeFillsLabelsAndEnablesWorkshopButtons()
        Ui.Run(Sub()
                   ' Login validates ABC123 and asserts that no message box appears. The five
                   ' labels then hold, in order, the FullName, Ultima, Sucursu, Pais and Localidad
                   ' fields that SeedLogin wrote.
                   Dim form = Ui.Login("ABC123")
                   Assert.Equal({"Ana Lopez", "2026-12-01", "Taller Centro", "España", "Madrid"}, {form.nameTlabel.Text, form.horaTlabel.Text, form.Label12.Text, form.Label14.Text, form.Label16.Text})
                   Assert.Equal(New Size(185, 94), form.PictureBox1.Image.Size)
                   ' Each button's text is passed as the failure message, so a failing check names
                   ' the button that stayed disabled.
                   Assert.All({form.Button2, form.Button3, form.Button4, form.Button6, form.Button7, form.Button8, form.Button11}, Sub(b) Assert.True(b.Enabled, b.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub FailedPhotoLoadLetsTheCodeBeCheckedAgain()
        ' The code XYZ789 is added after the constructor has seeded the tree. Its UrlTall names a
        ' file that nothing writes into the working folder, so loading the photo fails.
        Ui.Firebase.Tree("Claves")("XYZ789") = Newtonsoft.Json.Linq.JObject.Parse("{""FullName"": ""Luis"", ""UrlTall"": ""sin-foto.png""}")
        Ui.Run(Sub()
                   Dim form = Ui.ShowLogin()
                   form.rollTbox.Text = "XYZ789"
                   ' A failed photo load shows only the connection message. It leaves Button1
                   ' enabled, so the same code can be validated again.
                   Assert.Equal({"Parece que hay problemas de conexion a internet!"}, Ui.Click(form.Button1))
                   Assert.True(form.Button1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnknownCodeCountsDownToTooManyTries()
        Ui.Run(Sub()
                   Dim form = Ui.ShowLogin()
                   form.rollTbox.Text = "NOPE1"
                   Dim shown As New List(Of String)
                   ' Three clicks with a code missing from Claves: the first two each report an
                   ' invalid code, and the third reports too many tries and disables Button1 and
                   ' Button3.
                   For i = 1 To 3
                       shown.AddRange(Ui.Click(form.Button1))
                   Next
                   Assert.Equal({"Clave invalida, Error: 0x4", "Clave invalida, Error: 0x4", "Demasiados intentos! Se grabara la incidencia, Error: 0x3"}, shown)
                   Assert.False(form.Button1.Enabled)
                   Assert.False(form.Button3.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyCodeIsRefusedAndUsesUpATry()
        Ui.Run(Sub()
                   Dim form = Ui.ShowLogin()
                   ' An empty box still counts as a try. After three refusals, even the valid
                   ' ABC123 is rejected on the fourth click, and the form disposes itself.
                   For i = 1 To 3
                       Assert.Equal({"Campo codigo no puede estar vacio!!, Error: 0x1"}, Ui.Click(form.Button1))
                   Next
                   form.rollTbox.Text = "ABC123"
                   Assert.Equal({"Demasiados intentos!!!, Error: 0x2"}, Ui.Click(form.Button1))
                   Assert.True(form.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub CodeBoxTakesOnlyLettersAndDigits()
        Ui.Run(Sub()
                   Dim box = Ui.ShowLogin().rollTbox
                   ' OnKeyPress is protected on Control, so it is called through reflection. This
                   ' runs the form's KeyPress handling as a real key press would. Handled = True
                   ' means the character is kept out of the box.
                   Dim press = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim handled = Function(c As Char)
                                     Dim e As New KeyPressEventArgs(c)
                                     press.Invoke(box, {e})
                                     Return e.Handled
                                 End Function
                   ' Letters, digits and backspace (ChrW(8)) pass through, while '#' and space are
                   ' swallowed. Or and And evaluate every call, not just the first.
                   Assert.False(handled("a"c) Or handled("Z"c) Or handled("7"c) Or handled(ChrW(8)))
                   Assert.True(handled("#"c) And handled(" "c))
               End Sub)
    End Sub

    <Fact>
    Public Sub LogoutDisablesWorkshopButtons()
        Ui.Run(Sub()
                   Dim form = Ui.Login("ABC123")
                   ' Logging out clears the code box and re-enables Validar. The checked list
                   ' leaves out Button8 and Button11, so their state after logout is not asserted.
                   form.Button6.PerformClick()
                   Assert.Equal("", form.rollTbox.Text)
                   Assert.True(form.Button1.Enabled)
                   Assert.All({form.Button2, form.Button3, form.Button4, form.Button6, form.Button7}, Sub(b) Assert.False(b.Enabled, b.Text))
               End Sub)
    End Sub

    ' The update folder holds version.txt and <version>/AlmeVan_Setup.exe (the installer stand-in).
    Private Shared Sub PointUpdatesAt(version As String)
        ' The installer bytes come from the test assembly's folder. They are served at
        ' "<version>/AlmeVan_Setup.exe" beside a version.txt holding only the version text. The
        ' updateServer setting is pointed at that root so the update check reads from it.
        Dim setup = File.ReadAllBytes(Path.Combine(Path.GetDirectoryName(GetType(LoginTests).Assembly.Location), "AlmeVan_Setup.exe"))
        Downloader.My.MySettings.Default.updateServer = Ui.Serve(New Dictionary(Of String, Byte()) From {
            {"version.txt", Text.Encoding.ASCII.GetBytes(version)}, {version & "/AlmeVan_Setup.exe", setup}})
    End Sub

    <Fact>
    Public Sub UpdateCheckWithSameVersionSaysUpToDate()
        ' Serving 0.5 gives the up-to-date message with "V: 0.5". The test relies on 0.5 being the
        ' version the program compares against.
        PointUpdatesAt("0.5")
        Ui.Run(Sub() Assert.Equal({"Estas con lo ultimo! V: 0.5"}, Ui.Click(Ui.Login("ABC123").Button11)))
    End Sub

    <Fact>
    Public Sub UpdateCheckWithNewerVersionDownloadsAndStartsSetup()
        PointUpdatesAt("0.6")
        ' The old log is deleted so that the wait below can only succeed on a log written by the
        ' setup this run starts.
        File.Delete("AlmeVan_Setup.log")
        ' The download is written to updates/AlmeVan_Setup.exe, so the folder is created first.
        Directory.CreateDirectory("updates")
        Ui.Run(Sub()
                   Dim shown = Ui.Click(Ui.Login("ABC123").Button11)
                   Assert.Equal("Desactualizado!, Hay nueva version!...", shown(0))
                   ' shown(1), the message between the outdated notice and "Listo", is not
                   ' checked.
                   Assert.Equal("Listo", shown(2))
               End Sub)
        Assert.True(File.Exists("updates/AlmeVan_Setup.exe"))
        ' The setup runs as its own process. The test polls up to 100 times, 100 ms apart (about
        ' 10 seconds), for it to write its log.
        For i = 1 To 100
            If File.Exists("AlmeVan_Setup.log") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("instalador ejecutado", File.ReadAllText("AlmeVan_Setup.log"))
        ' The next start finishes the update by deleting the setup file.
        Ui.Run(Sub() Assert.Equal({"Terminando actualizacion..."}, Ui.Answering(Sub() Ui.ShowLogin())))
        Assert.False(File.Exists("updates/AlmeVan_Setup.exe"))
    End Sub
End Class
