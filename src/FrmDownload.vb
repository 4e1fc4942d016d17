''' <summary>
''' Downloads the address in TxtUrl to the path in TxtFile without a progress dialog, with a 100000
''' ms connection timeout, overwriting any existing file.
''' </summary>
Public Class FrmDownload

    Private Sub BtnDownload_Click(sender As Object, e As EventArgs) Handles BtnDownload.Click
        If TxtUrl.Text = "" Or TxtFile.Text = "" Then
            MsgBox("Campos direccion y archivo no pueden estar vacios!!")
            Return
        End If
        Try
            My.Computer.Network.DownloadFile(TxtUrl.Text, TxtFile.Text, "", "", False, 100000, True)
            MsgBox("Listo")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

End Class
