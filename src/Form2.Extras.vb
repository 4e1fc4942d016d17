Imports System.ComponentModel
Imports System.IO
Imports System.Security.Cryptography
Imports System.Web.Script.Serialization
Imports FireSharp.Response
Imports System.IO.Compression
Imports System.Net

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Whitelist that rollTbox_KeyPress checks each typed character against: the ten digits and the
    ''' unaccented ASCII letters in both cases.
    ''' </summary>
    Private ReadOnly ValidCharsrolltbox As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz" 'To store the valid characters

    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PictureBox2.Click
        MsgBox("Me has encontrado! Que curioso! Comenta el siguiente codigo en cualquier video de mi canal y te doy una año gratis! CODIGO: 345543")
    End Sub

    ''' <summary>
    ''' Button8, Button9 and Button10 each clear TopMost before showing the next form and hiding
    ''' this one. A topmost Form2 would stay above that form whenever it is visible again.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        TopMost = False
        Form11.Show()
        Me.Hide()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        TopMost = False
        Form18_notorig.Show()
        Me.Hide()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        TopMost = False
        Form13.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The trimmed contents of version.txt are compared with My.Settings.version by exact,
    ''' case-sensitive equality. So a server answer of "1.2" plus a newline matches a setting of
    ''' "1.2", but any other difference, older or newer, counts as out of date. That leads to
    ''' downloading, launching the setup and exiting.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        'CODIGO PARA VER LA ULTIMA VERSION
        'COGEMOS EL ARCHIVO
        Dim latestVersion As String = getSrc(My.Settings.updateServer & "version.txt")
        'COMPROBAMOS VERSION

        If latestVersion.Trim() = My.Settings.version Then
            MsgBox("Estas con lo ultimo! V: " & latestVersion)
        Else
            'NO ESTA CON LO ULTIMO
            MsgBox("Desactualizado!, Hay nueva version!...")
            'descargamos el archivo.
            'comprobamos si existe
            If My.Computer.FileSystem.FileExists(CurDir() & "/updates/AlmeVan_Setup.exe") Then
                MsgBox("Ya existe actualizacion antigua. Borramos antiguos")
                ' The two-argument DownloadFile does not overwrite and throws if the target
                ' exists, so an earlier setup must be deleted before downloading.
                My.Computer.FileSystem.DeleteFile(CurDir() & "/updates/AlmeVan_Setup.exe")
                MsgBox("Ok, Descargando lo ultimo...")
                'DESCARGAMOS EL ARCHIVO DE AUTOINSTALACION CON LA ULTIMA VERSION
                My.Computer.Network.DownloadFile(My.Settings.updateServer & latestVersion & "/AlmeVan_Setup.exe", CurDir() & "/updates/AlmeVan_Setup.exe")
                MsgBox("Listo")
            Else
                MsgBox("Ok, Descargando...")
                'DESCARGAMOS EL ARCHIVO DE AUTOINSTALACION CON LA ULTIMA VERSION
                My.Computer.Network.DownloadFile(My.Settings.updateServer & latestVersion & "/AlmeVan_Setup.exe", CurDir() & "/updates/AlmeVan_Setup.exe")
                MsgBox("Listo")
            End If
            MsgBox(CurDir() & "/updates/AlmeVan_Setup.exe")
            ' The setup is started before the application exits, so it keeps running on its own
            ' after this process ends.
            System.Diagnostics.Process.Start(CurDir() & "/updates/AlmeVan_Setup.exe")
            'CERRAMOS Y MANDAMOS A QUE SE ACTUALICE
            Application.Exit()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns the whole response body as text. GetResponse throws a WebException on an error
    ''' status or when the server cannot be reached, and that exception leaves the calling click
    ''' handler.
    ''' </summary>
    Private Function getSrc(ByVal url As String)
        Dim request As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        Dim wr As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
        Dim respStream As Stream = wr.GetResponseStream()
        Dim reader As StreamReader = New StreamReader(respStream)
        Dim source As String = reader.ReadToEnd()
        wr.Close()
        Return source
    End Function

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://www.aliexpress.com/p/wish-manage/share.html?smbPageCode=wishlist-amp&spreadId=EXAMPLE000000000000000000000000000000000000000000000000000000000")

    End Sub

    ''' <summary>
    ''' Setting e.Handled drops the key. For example, "-" is not in the list (IndexOf gives -1), so
    ''' it is dropped, while "a" is kept. Backspace is let through so typed text can still be
    ''' erased.
    ''' </summary>
    Private Sub rollTbox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles rollTbox.KeyPress
        'Compares what key was pressed to the valid characters
        e.Handled = Not ValidCharsrolltbox.IndexOf(e.KeyChar) > -1 AndAlso Not e.KeyChar = ControlChars.Back
    End Sub


End Class
