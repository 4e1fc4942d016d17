''' <summary>
''' Pending scooter: PictureBox2 shows its marked picture, which Form18_fin (PatinPaint) hands in
''' as Base64 text in TextBox10.
''' </summary>
Public Class Form11

    Public Sub patin_upd()
        PictureBox2.Image = I2BB2I.Base64ToImage(TextBox10.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form18_fin.Show()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
        Form2.Show()
    End Sub

End Class
