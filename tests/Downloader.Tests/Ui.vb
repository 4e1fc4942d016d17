Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms as the program does: on one STA thread (the default form instances
''' belong to it), in a working folder of the test run, against the in-process Firebase stand-in.
''' </summary>
Public Module Ui
    '''<summary>The working folder of the run, where the workshop PC's C: files are made.</summary>
    Public ReadOnly WorkFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "downloader-tests-" & Process.GetCurrentProcess().Id)).FullName
    Public ReadOnly Firebase As FirebaseServer = StartFirebase()

    Private Function StartFirebase() As FirebaseServer
        Directory.SetCurrentDirectory(WorkFolder)
        Dim port = FreePort()
        Environment.SetEnvironmentVariable("FIREBASE_URL", "http://127.0.0.1:" & port & "/")
        Dim server As New FirebaseServer(port, "{}")
        server.Start()
        Return server
    End Function

    Public Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    ''' <summary>Runs body on a new UI thread and closes every form it left open.</summary>
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                                 For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                     f.Dispose()
                                 Next
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        If Not ui.Join(120000) Then Throw New TimeoutException("UI thread did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs action, answering each message box it shows with the next of answers ("Yes", "No",
    ''' "Cancel"; OK when none is left) and each file dialog with the next answer as the file name
    ''' ("Cancel" cancels it). Returns the message boxes' texts in order.
    ''' </summary>
    Public Function Answering(action As Action, ParamArray answers As String()) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim fileAnswers As New Dictionary(Of Form, String)
        Dim stopped As New HashSet(Of Object)
        Dim used = 0
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not seen.Contains(f)).ToList()
                    Dim wanted = If(used < answers.Length, answers(used), "OK")
                    If box.GetType().Name = "MessageBoxForm" Then
                        seen.Add(box)
                        used += 1
                        texts.Add(CStr(Field(box.GetType(), box, "msgbox_text")))
                        Dim choices = CType(Field(box.GetType(), box, "buttons"), Button()).Where(Function(b) b IsNot Nothing)
                        Dim choice = choices.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted)
                        If choice Is Nothing Then choice = choices.First()
                        choice.PerformClick()
                    ElseIf box.GetType().Name = "DialogForm" Then
                        ' Answered again on each tick until it closes: a dialog still being laid out may miss a click.
                        If Not fileAnswers.ContainsKey(box) Then
                            fileAnswers(box) = wanted
                            used += 1
                        End If
                        wanted = fileAnswers(box)
                        Dim dialog = Field(box.GetType(), box, "owner")
                        ' Mono's thread that draws the file list's thumbnails calls this thread while it
                        ' holds a lock that closing the dialog takes, and fails on a closed list: it is
                        ' stopped first, and the dialog answered on a later tick, with the lock held.
                        Dim view = Field(GetType(FileDialog), dialog, "mwfFileView")
                        Dim thumbs = Field(view.GetType(), view, "thumbCreator")
                        Dim gate = If(thumbs Is Nothing, New Object(), Field(thumbs.GetType(), thumbs, "lockobject"))
                        If Not Monitor.TryEnter(gate) Then Continue For
                        Try
                            If thumbs IsNot Nothing AndAlso stopped.Add(thumbs) Then
                                thumbs.GetType().GetMethod("Stop").Invoke(thumbs, Nothing)
                                Continue For
                            End If
                            If wanted = "Cancel" Then
                                CType(Field(GetType(FileDialog), dialog, "cancelButton"), Button).PerformClick()
                            Else
                                CType(Field(GetType(FileDialog), dialog, "fileNameComboBox"), ComboBox).Text = wanted
                                CType(Field(GetType(FileDialog), dialog, "openSaveButton"), Button).PerformClick()
                            End If
                        Finally
                            Monitor.Exit(gate)
                        End Try
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    Private Function Field(type As Type, target As Object, name As String) As Object
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>The program's default form instances of the calling UI thread.</summary>
    Friend Function Forms() As Downloader.My.MyProject.MyForms
        Return Downloader.My.MyProject.Forms
    End Function

    ''' <summary>Serves files (path below the root, bytes) on 127.0.0.1 and returns the root address.</summary>
    Public Function Serve(files As Dictionary(Of String, Byte())) As String
        Dim root = "http://127.0.0.1:" & FreePort() & "/"
        Dim listener As New HttpListener()
        listener.Prefixes.Add(root)
        listener.Start()
        Dim serving As New Thread(Sub()
                                      While True
                                          Dim ctx = listener.GetContext()
                                          Dim body As Byte() = Nothing
                                          If files.TryGetValue(ctx.Request.Url.AbsolutePath.TrimStart("/"c), body) Then
                                              ctx.Response.OutputStream.Write(body, 0, body.Length)
                                          Else
                                              ctx.Response.StatusCode = 404
                                          End If
                                          ctx.Response.Close()
                                      End While
                                  End Sub) With {.IsBackground = True}
        serving.Start()
        Return root
    End Function

    ''' <summary>Empties the stand-in's tree and gives it the login code ABC123.</summary>
    Public Sub SeedLogin()
        Firebase.Tree.RemoveAll()
        Firebase.Tree("Claves") = Newtonsoft.Json.Linq.JObject.Parse("{""ABC123"": {""FullName"": ""Ana Lopez"", ""Ultima"": ""2026-12-01"", ""Sucursu"": ""Taller Centro"", ""Pais"": ""España"", ""Localidad"": ""Madrid"", ""UrlTall"": ""foto.png""}}")
        Downloader.My.Resources.Resources.ferfurojo.Save("foto.png")
    End Sub

    ''' <summary>Shows the login screen as the program does at start.</summary>
    Friend Function ShowLogin() As Downloader.Form2
        Dim form = Forms().Form2
        form.Show()
        Return form
    End Function

    ''' <summary>Shows the login screen and validates code.</summary>
    Friend Function Login(code As String) As Downloader.Form2
        Dim form = ShowLogin()
        form.rollTbox.Text = code
        Assert.Empty(Click(form.Button1))
        Return form
    End Function

    ''' <summary>Clicks a button of the logged-in login screen and returns the form of type T it opened.</summary>
    Friend Function OpenFromLogin(Of T As Form)(button As Func(Of Downloader.Form2, Button)) As T
        Assert.Empty(Click(button(Login("ABC123"))))
        Return Application.OpenForms.OfType(Of T)().Last(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks a button or menu item and returns the texts of the message boxes it showed.</summary>
    Public Function Click(item As Object, ParamArray answers As String()) As List(Of String)
        Return Answering(Sub() item.PerformClick(), answers)
    End Function

    ''' <summary>Draws a stroke with the left button through the given points of a picture box.</summary>
    Public Sub Stroke(box As PictureBox, ParamArray points As Point())
        Dim send = Sub(name As String, p As Point) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
        send("OnMouseDown", points(0))
        For Each p In points.Skip(1)
            send("OnMouseMove", p)
        Next
        send("OnMouseUp", points.Last())
    End Sub
End Module
