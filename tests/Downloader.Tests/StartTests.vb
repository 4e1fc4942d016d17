''' <summary>
''' Starts the program through MyApplication.Run, the way its entry point does, and checks the
''' single form that becomes visible. Run blocks inside the message loop, so a 300 ms WinForms timer
''' is started first. Its tick stops itself, asserts that exactly one open form is visible, keeps
''' any failure and calls Application.Exit so that Run returns. The failure is then rethrown on the
''' UI thread, where Ui.Run reports it. Without arguments the login form shows; with "FrmMain" that
''' form shows.
''' </summary>
Public Class StartTests
    ' Starts the program as Main does, with args, and checks the one form it shows once the loop runs.
    Private Shared Sub Start(check As Action(Of Form), ParamArray args As String())
        Ui.Run(Sub()
                   Dim failure As Exception = Nothing
                   Dim timer As New Windows.Forms.Timer With {.Interval = 300}
                   AddHandler timer.Tick, Sub()
                                              timer.Stop()
                                              Try
                                                  check(Assert.Single(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible)))
                                              Catch ex As Exception
                                                  failure = ex
                                              End Try
                                              Application.Exit()
                                          End Sub
                   timer.Start()
                   Call New Downloader.My.MyApplication().Run(args)
                   If failure IsNot Nothing Then Throw failure
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutArgumentShowsLoginWithItsControls()
        Start(Sub(shown)
                  Dim login = Assert.IsType(Of Downloader.Form2)(shown)
                  Assert.Equal("Validar", login.Button1.Text)
                  Assert.NotNull(login.PictureBox1.Image)
                  Assert.NotNull(login.Icon)
              End Sub)
    End Sub

    <Fact>
    Public Sub StartWithFormNameShowsThatForm()
        Start(Sub(shown) Assert.Equal("Descargar recursos", Assert.IsType(Of Downloader.FrmMain)(shown).BtnDownload.Text), "FrmMain")
    End Sub
End Class
