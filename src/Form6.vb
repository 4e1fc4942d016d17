Imports FireSharp.Config
Imports FireSharp.Response
Imports FireSharp.Interfaces
Public Class Form6
    ''' <summary>
    ''' Read only when Form6_Load builds the client from it.
    ''' </summary>
    Dim fcon As New FirebaseConfig With
 {
     .AuthSecret = "YOUR_FIREBASE_SECRET",
     .BasePath = "https://scooter-records.example/"
 }
    ''' <summary>
    ''' Set only in Form6_Load and used by each record button below.
    ''' </summary>
    Dim client As IFirebaseClient

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            client = New FireSharp.FirebaseClient(fcon)
        Catch
            MessageBox.Show("Parece que hay problemas de conexion :(")
        End Try
    End Sub

    ''' <summary>
    ''' All four record buttons refuse an empty code because the code is the key under "Stock/".
    ''' With an empty code the request would address the whole Stock node.
    ''' </summary>
    Private Sub InsertBtn_Click(sender As Object, e As EventArgs) Handles InsertBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
        Else
            ' Grade holds the detail and Section the quantity, as in the clients panel.
            Dim student As New Student With
            {
                .FullName = nameTbox.Text,
                .RollNo = rollTbox.Text,
                .Grade = gradeTbox.Text,
                .Section = SecTbox.Text
            }
            ' Set is a PUT, which replaces the whole node at Stock/<code>, while Update at
            ' UpdateBtn is a PATCH that only overwrites the children it sends.
            client.Set(Of Student)("Stock/" & rollTbox.Text, student)
            MessageBox.Show("Guardado con exito.")
        End If
    End Sub

    Private Sub SelectBtn_Click(sender As Object, e As EventArgs) Handles SelectBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
        Else
            ' For a code with no record the database answers JSON null and ResultAs gives Nothing.
            ' The else branch then clears the fields rather than leaving the previous record's
            ' values on screen.
            Dim response As FirebaseResponse = client.Get("Stock/" & rollTbox.Text)
            Dim result As Student = response.ResultAs(Of Student)
            If result IsNot Nothing Then
                ' RollNo is not copied back, since rollTbox already holds the code that was looked
                ' up.
                nameTbox.Text = result.FullName
                SecTbox.Text = result.Section
                gradeTbox.Text = result.Grade
            Else
                nameTbox.Text = ""
                SecTbox.Text = ""
                gradeTbox.Text = ""
            End If
        End If
    End Sub

    Private Sub UpdateBtn_Click(sender As Object, e As EventArgs) Handles UpdateBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
        Else
            Dim student As New Student With
            {
                .FullName = nameTbox.Text,
                .RollNo = rollTbox.Text,
                .Grade = gradeTbox.Text,
                .Section = SecTbox.Text
            }
            client.Update(Of Student)("Stock/" & rollTbox.Text, student)
            MessageBox.Show("Actualizada correctamente.")
        End If
    End Sub

    Private Sub DeleteBtn_Click(sender As Object, e As EventArgs) Handles DeleteBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
        Else
            ' Deleting a code that has no record is not an error in the database, so the success
            ' message shows either way.
            client.Delete("Stock/" & rollTbox.Text)
            MessageBox.Show("Eliminado correctamente.")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hiding rather than closing keeps this form, its client and its field contents for the
        ' next Show.
        Me.Hide()
        Form2.Show()
    End Sub

End Class
