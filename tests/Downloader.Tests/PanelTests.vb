Imports System.IO
Imports Newtonsoft.Json.Linq

' Form5 (Panel de trabajo, Patines/<chassis>) and Form8 (Panel Clientes, Clientes/<code>), opened
' from the logged-in login screen as the program opens them.
Public Class PanelTests
    ''' <summary>
    ''' Reseeding for each test leaves only Claves in the tree, so Stored("Patines") is Nothing
    ''' unless the test itself writes records.
    ''' </summary>
    Public Sub New()
        Ui.SeedLogin()
        ' The workshop PC holds the receipt logo that Form8 reads when it is created.
        Downloader.My.Resources.Resources.intropatinet2.Save("c:\intro.jpg")
    End Sub

    ''' <summary>
    ''' OpenFromLogin logs in with ABC123 and clicks the given button, asserting that no message box
    ''' appears. It returns the last visible open Form5.
    ''' </summary>
    Private Shared Function OpenForm5() As Downloader.Form5
        Return Ui.OpenFromLogin(Of Downloader.Form5)(Function(login) login.Button3)
    End Function

    ''' <summary>
    ''' This follows the same path as OpenForm5, but through Button7. Creating Form8 reads
    ''' c:\intro.jpg, which the constructor has saved.
    ''' </summary>
    Private Shared Function OpenForm8() As Downloader.Form8
        Return Ui.OpenFromLogin(Of Downloader.Form8)(Function(login) login.Button7)
    End Function

    ''' <summary>
    ''' The values are taken in order: name, code, detail, section. The array must hold at least
    ''' four entries.
    ''' </summary>
    Private Shared Sub Fill(name As TextBox, code As TextBox, detail As TextBox, section As TextBox, values As String())
        name.Text = values(0) : code.Text = values(1) : detail.Text = values(2) : section.Text = values(3)
    End Sub

    ''' <summary>
    ''' The path is dotted. For example, "Patines.CH-100.Grade" walks
    ''' Tree("Patines")("CH-100")("Grade"), and Newtonsoft returns Nothing when any step is missing.
    ''' </summary>
    Private Shared Function Stored(path As String) As JToken
        Return Ui.Firebase.Tree.SelectToken(path)
    End Function

    <Fact>
    Public Sub Form5AddThenConsultFillsTheBoxes()
        Ui.Run(Sub()
                   Dim panel = OpenForm5()
                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Xiaomi M365", "CH-100", "Freno flojo", "2026-11-30"})
                   Assert.Equal({"Guardado con exito."}, Ui.Click(panel.InsertBtn))
                   Assert.Equal("Freno flojo", CStr(Stored("Patines.CH-100.Grade")))
                   ' Button3 is clicked directly, with no answers. Form5's clear must therefore
                   ' empty the boxes without a message box, unlike Form8's, which asks first.
                   panel.Button3.PerformClick()
                   panel.rollTbox.Text = "CH-100"
                   ' Consulting with only the chassis filled shows no message. It fills the other
                   ' three boxes from the stored Patines/CH-100 record.
                   Assert.Empty(Ui.Click(panel.SelectBtn))
                   Assert.Equal({"Xiaomi M365", "Freno flojo", "2026-11-30"}, {panel.nameTbox.Text, panel.gradeTbox.Text, panel.SecTbox.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Form5UpdateChangesTheRecord()
        ' The record is written straight into the tree. Update then overwrites its fields, and the
        ' tree is read after the UI thread has finished.
        Ui.Firebase.Tree("Patines") = JObject.Parse("{""CH-7"": {""FullName"": ""Ninebot"", ""RollNo"": ""CH-7"", ""Grade"": ""Pinchazo"", ""Section"": ""ayer""}}")
        Ui.Run(Sub()
                   Dim panel = OpenForm5()
                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Ninebot G30", "CH-7", "Rueda cambiada", "hoy"})
                   Assert.Equal({"Actualizada correctamente."}, Ui.Click(panel.UpdateBtn))
               End Sub)
        Assert.Equal("Rueda cambiada", CStr(Stored("Patines.CH-7.Grade")))
        Assert.Equal("Ninebot G30", CStr(Stored("Patines.CH-7.FullName")))
    End Sub

    <Fact>
    Public Sub Form5DeleteRemovesTheRecordAndConsultThenEmptiesTheBoxes()
        Ui.Firebase.Tree("Patines") = JObject.Parse("{""CH-7"": {""FullName"": ""Ninebot""}, ""CH-8"": {""FullName"": ""Otro""}}")
        Ui.Run(Sub()
                   Dim panel = OpenForm5()
                   panel.rollTbox.Text = "CH-7"
                   Assert.Equal({"Eliminado correctamente."}, Ui.Click(panel.DeleteBtn))
                   ' The boxes are refilled with the deleted record's values. Consulting the
                   ' missing chassis must clear them, without a message box.
                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Ninebot", "CH-7", "Pinchazo", "ayer"})
                   Assert.Empty(Ui.Click(panel.SelectBtn))
                   Assert.Equal("", panel.nameTbox.Text & panel.gradeTbox.Text & panel.SecTbox.Text)
               End Sub)
        Assert.Null(Stored("Patines.CH-7"))
        Assert.NotNull(Stored("Patines.CH-8"))
    End Sub

    <Fact>
    Public Sub Form5RefusesAnEmptyChassis()
        Ui.Run(Sub()
                   Dim panel = OpenForm5()
                   panel.nameTbox.Text = "Xiaomi"
                   ' All four actions give the same refusal for an empty chassis. None of them
                   ' writes anything, so Patines stays absent.
                   For Each button In {panel.InsertBtn, panel.SelectBtn, panel.UpdateBtn, panel.DeleteBtn}
                       Assert.Equal({"Campo Nº Chassis no puede estar vacio!!, Error: 0x6"}, Ui.Click(button))
                   Next
               End Sub)
        Assert.Null(Stored("Patines"))
    End Sub

    <Fact>
    Public Sub Form8AddsConsultsAndUpdatesClients()
        Ui.Run(Sub()
                   Dim panel = OpenForm8()
                   ' For Form8 the fourth box holds a quantity; the printed receipt labels it
                   ' Cantidad.
                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Marta Ruiz", "CLI-1", "Cliente habitual", "2"})
                   Assert.Equal({"Guardado con exito."}, Ui.Click(panel.InsertBtn))
                   panel.gradeTbox.Text = "Paga al contado"
                   Assert.Equal({"Actualizada correctamente."}, Ui.Click(panel.UpdateBtn))
                   panel.nameTbox.Text = "" : panel.gradeTbox.Text = ""
                   ' Name and detail are blanked first, so the values seen afterwards can only
                   ' have come from the stored record.
                   Assert.Empty(Ui.Click(panel.SelectBtn))
                   Assert.Equal({"Marta Ruiz", "Paga al contado", "2"}, {panel.nameTbox.Text, panel.gradeTbox.Text, panel.SecTbox.Text})
                   panel.rollTbox.Text = "CLI-404"
                   ' A client code that is not in the tree empties the boxes without showing a
                   ' message box.
                   Assert.Empty(Ui.Click(panel.SelectBtn))
                   Assert.Equal("", panel.nameTbox.Text & panel.gradeTbox.Text & panel.SecTbox.Text)
               End Sub)
        Assert.Equal("Paga al contado", CStr(Stored("Clientes.CLI-1.Grade")))
    End Sub

    <Fact>
    Public Sub Form8DeleteAsksFirst()
        Ui.Firebase.Tree("Clientes") = JObject.Parse("{""CLI-2"": {""FullName"": ""Pedro""}}")
        Ui.Run(Sub()
                   Dim panel = OpenForm8()
                   panel.rollTbox.Text = "CLI-2"
                   ' Delete shows a confirmation whose text is "Text". Answering No leads to
                   ' "nada" and keeps the record, and Yes deletes it.
                   Assert.Equal({"Text", "nada"}, Ui.Click(panel.DeleteBtn, "No"))
                   Assert.NotNull(Stored("Clientes.CLI-2"))
                   Assert.Equal({"Text", "Eliminado correctamente."}, Ui.Click(panel.DeleteBtn, "Yes"))
                   Assert.Null(Stored("Clientes.CLI-2"))
                   panel.rollTbox.Text = ""
                   ' With an empty code, Delete refuses before asking for confirmation, so only
                   ' one message box appears.
                   Assert.Equal({"Campo codigo no puede estar vacio!!, Error: 0x1"}, Ui.Click(panel.DeleteBtn))
               End Sub)
    End Sub

    <Fact>
    Public Sub Form8ClearAsksFirst()
        Ui.Run(Sub()
                   Dim panel = OpenForm8()
                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Marta", "CLI-3", "x", "1"})
                   ' Cancel on the clear confirmation leaves all four boxes as they were. Yes
                   ' empties them.
                   Assert.Equal({"Seguro? Se perdera todo..."}, Ui.Click(panel.Button3, "Cancel"))
                   Assert.Equal("CLI-3", panel.rollTbox.Text)
                   Ui.Click(panel.Button3, "Yes")
                   Assert.Equal("", panel.rollTbox.Text & panel.nameTbox.Text & panel.gradeTbox.Text & panel.SecTbox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VolverGoesBackToTheLoginScreen()
        Ui.Run(Sub()
                   Dim panel = OpenForm8()
                   ' Volver hides the panel rather than disposing it, and shows the login screen's
                   ' default instance again.
                   panel.Button1.PerformClick()
                   Assert.False(panel.Visible)
                   Assert.True(Ui.Forms().Form2.Visible)
               End Sub)
    End Sub

    ' Text of the receipt PDF that the CUPS PDF queue (the default printer) writes into ~/PDF.
    Private Shared Function PrintedText(print As Action) As String
        ' Only PDFs that appear after printing count. The list of files already in the folder is
        ' taken first, and the new ones are found with Except.
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetFiles(folder, "*.pdf")
        Ui.Run(print)
        ' The folder is polled up to 150 times, 200 ms apart (about 30 seconds). The function
        ' throws TimeoutException if no new PDF shows up.
        For i = 1 To 150
            Dim added = Directory.GetFiles(folder, "*.pdf").Except(before).ToList()
            If added.Count > 0 Then
                ' It waits 500 ms before reading the file, so that a PDF still being written is
                ' not read half-finished.
                Threading.Thread.Sleep(500)
                ' The path is quoted so that spaces survive. The "-" argument makes pdftotext
                ' write the text to standard output, which is then read to the end.
                Dim text = Process.Start(New ProcessStartInfo("pdftotext", """" & added(0) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return text.StandardOutput.ReadToEnd()
            End If
            Threading.Thread.Sleep(200)
        Next
        Throw New TimeoutException("no receipt PDF in " & folder)
    End Function

    <Fact>
    Public Sub Form5PrintsTheReceipt()
        Dim text = PrintedText(Sub()
                                   Dim panel = OpenForm5()
                                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Xiaomi Pro 2", "CH-555", "Bateria", "ayer"})
                                   ' Printing shows no message box. The receipt text is checked
                                   ' against the chassis, the model and a fixed footer line.
                                   Assert.Empty(Ui.Click(panel.Button2))
                               End Sub)
        Assert.Contains("Nº Chassis: CH-555", text)
        Assert.Contains("Modelo: Xiaomi Pro 2", text)
        Assert.Contains("Suscribete", text)
    End Sub

    <Fact>
    Public Sub Form8PrintsTheReceipt()
        Dim text = PrintedText(Sub()
                                   Dim panel = OpenForm8()
                                   Fill(panel.nameTbox, panel.rollTbox, panel.gradeTbox, panel.SecTbox, {"Marta", "CLI-9", "Casco", "3"})
                                   Assert.Empty(Ui.Click(panel.Button2))
                               End Sub)
        Assert.Contains("Codigo: CLI-9", text)
        Assert.Contains("Cantidad: 3", text)
    End Sub
End Class
