Imports System.IO
Imports System.IO.Compression

Public Class FrmDecompress

    ' The folder becomes <folder>.zip beside it.
    Private Sub BtnCompress_Click(sender As Object, e As EventArgs) Handles BtnCompress.Click
        ' Trailing separators are removed so that "C:\data\" becomes "C:\data.zip" beside the
        ' folder, not "C:\data\.zip" inside it.
        Dim folder As String = TxtPath.Text.TrimEnd("/"c, "\"c)
        If folder = "" OrElse Not Directory.Exists(folder) Then
            MsgBox("Indique una carpeta que exista!!")
            Return
        End If
        Try
            ' CreateFromDirectory throws an IOException when the .zip already exists; the catch
            ' then shows its message.
            ZipFile.CreateFromDirectory(folder, folder & ".zip")
            MsgBox("Listo")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ' <name>.zip is extracted into the folder <name> beside it.
    Private Sub BtnDecompress_Click(sender As Object, e As EventArgs) Handles BtnDecompress.Click
        Dim zip As String = TxtPath.Text
        If zip = "" OrElse Not File.Exists(zip) Then
            MsgBox("Indique un archivo .zip que exista!!")
            Return
        End If
        Try
            ' For example, "D:\backup\fotos.zip" is extracted into "D:\backup\fotos". On .NET
            ' Framework this overload throws when a file it would write already exists.
            ZipFile.ExtractToDirectory(zip, Path.Combine(Path.GetDirectoryName(Path.GetFullPath(zip)), Path.GetFileNameWithoutExtension(zip)))
            MsgBox("Listo")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        Me.Hide()
        Form2.Show()
    End Sub

End Class
