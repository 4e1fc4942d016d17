' A form that stores, reads, updates and deletes records in a Firebase database under "Patines/"
' followed by the chassis number typed in rollTbox, and prints a receipt from the same text boxes.
' Form5_Load creates the client, and the four data buttons then share it. Each data button first
' rejects an empty chassis box. The receipt button rebuilds dtItem, then sends the header, fixed
' layouts, record fields and footer between NewPrint and DoPrint.
Imports FireSharp
Imports FireSharp.Config
Imports FireSharp.Response
Imports FireSharp.Interfaces
Public Class Form5
    ''' <summary>
    ''' Settings used once in Form5_Load to build client; every later database call goes through
    ''' that client.
    ''' </summary>
    Dim fcon As New FirebaseConfig With
        {
            .AuthSecret = "YOUR_FIREBASE_AUTH_SECRET",
            .BasePath = "https://repairs-db.example/"
        }
    ''' <summary>
    ''' Stays unset if FirebaseClient construction throws, since the Catch only shows a message.
    ''' </summary>
    Private client As IFirebaseClient

    Dim StoreName As String = "IxviVia"
    Dim StoreAddress As String = "Suscribete"
    Dim Img As Image = My.Resources.intropatinet2
    Dim TransNo As String = "FAC10-20191204-002"
    ''' <summary>
    ''' Set again each time a receipt is printed, so it shows the moment of printing.
    ''' </summary>
    Dim TransDate As String = Format(Now, "yyyy-MM-dd HH:mm:ss")


    Dim dtItem As DataTable
    Dim arrWidth() As Integer
    Dim arrFormat() As StringFormat
    Dim alignment As New PrintingFormat() 'Call alignment class

    Dim dblSubtotal As Double = 0
    Dim dblQty As Double = 0
    Dim dblPayment As Double = 50000
    ''' <summary>
    ''' Builds a new one-row table on each call, so earlier rows never pile up. All three columns
    ''' are strings, so qty and price keep the raw typed text.
    ''' </summary>
    Public Sub Data_Load() 'Monta los campos a imprimir
        dtItem = New DataTable
        With dtItem.Columns
            .Add("itemname", GetType(String))
            .Add("qty", GetType(String))
            .Add("price", GetType(String))
        End With
        Dim row As DataRow = dtItem.NewRow
        row("itemname") = nameTbox.Text
        row("qty") = rollTbox.Text
        row("price") = gradeTbox.Text
        dtItem.Rows.Add(row)
    End Sub
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Focus starts in the chassis box because every database action is keyed on it.
        rollTbox.Select()
        Try
            client = New FireSharp.FirebaseClient(fcon)

        Catch
            MessageBox.Show("Parece que hay problemas de conexion :(")
        End Try
    End Sub

    Private Sub InsertBtn_Click(sender As Object, e As EventArgs) Handles InsertBtn.Click
        ' Without this guard the path would be just "Patines/", the node that holds every record.
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo Nº Chassis no puede estar vacio!!, Error: 0x6")
            Return
        End If
        Dim data As New Student With
            {
                .FullName = nameTbox.Text,
                .RollNo = rollTbox.Text,
                .Grade = gradeTbox.Text,
                .Section = SecTbox.Text
            }

        ' For chassis "A12" the path is "Patines/A12". Set writes the whole object there and
        ' replaces any record already stored under that key.
        client.Set(Of Student)("Patines/" + rollTbox.Text, data)

        MessageBox.Show("Guardado con exito.")

    End Sub

    Private Sub SelectBtn_Click(sender As Object, e As EventArgs) Handles SelectBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo Nº Chassis no puede estar vacio!!, Error: 0x6")
            Return
        End If
        ' Only the three other boxes are filled from the result; rollTbox keeps the key that was
        ' searched.
        Dim response As FireSharp.Response.FirebaseResponse = client.Get("Patines/" + rollTbox.Text)

        ' When nothing is stored under this chassis, obj is Nothing and the boxes are emptied.
        Dim obj As Student = response.ResultAs(Of Student)()

        If obj IsNot Nothing Then
            nameTbox.Text = obj.FullName
            SecTbox.Text = obj.Section
            gradeTbox.Text = obj.Grade
        Else
            nameTbox.Text = ""
            SecTbox.Text = ""
            gradeTbox.Text = ""
        End If
    End Sub

    Private Sub UpdateBtn_Click(sender As Object, e As EventArgs) Handles UpdateBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo Nº Chassis no puede estar vacio!!, Error: 0x6")
            Return
        End If
        Dim data As New Student With
            {
                .FullName = nameTbox.Text,
                .RollNo = rollTbox.Text,
                .Grade = gradeTbox.Text,
                .Section = SecTbox.Text
            }

        ' Unlike Set, Update merges the given fields into the existing node at the same path.
        client.Update(Of Student)("Patines/" + rollTbox.Text, data)

        MessageBox.Show("Actualizada correctamente.")

    End Sub

    Private Sub DeleteBtn_Click(sender As Object, e As EventArgs) Handles DeleteBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo Nº Chassis no puede estar vacio!!, Error: 0x6")
            Return
        End If
        ' Removes the node at this path and everything under it, with no confirmation step.
        client.Delete("Patines/" + rollTbox.Text)


        MessageBox.Show("Eliminado correctamente.")

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hiding keeps this form and its field values alive for when it is shown again.
        Me.Hide()
        Form2.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Data_Load runs first so dtItem matches the current boxes, and NewPrint runs before any
        ' Print or SetFont call.
        Call Data_Load()
        NewPrint()
        Print(Img, 200, 100)

        'Store infomation
        SetFont("Courier New", 11, FontStyle.Bold)
        Print(StoreName)
        SetFont("Courier New", 8, FontStyle.Regular)
        Print(StoreAddress & ";", {280}, 0)
        Print(" ")

        'Receipt infomation
        TransDate = Format(Now, "yyyy-MM-dd HH:mm:ss")
        Print("MIB*4321-" & rollTbox.Text)
        Print(TransDate)
        Print(" ")

        'Items header
        SetFont("Courier New", 8, FontStyle.Bold)
        ' The four column widths sum to 250 (90+40+50+70), the same total as the two-column layout
        ' below (130+120).
        arrWidth = {90, 40, 50, 70}
        arrFormat = {alignment.MidLeft, alignment.MidRight, alignment.MidRight, alignment.MidRight}
        SetFont("Courier New", 8, FontStyle.Regular)
        Print("--------------------------------")
        Print(" ")

        'Items detail
        dblSubtotal = 0 : dblQty = 0

        'Subtotal
        arrWidth = {130, 120}
        arrFormat = {alignment.MidLeft, alignment.MidRight}

        SetFont("Courier New", 8, FontStyle.Bold)
        ' The body comes from the text boxes, not the database, so unsaved edits appear on the
        ' receipt.
        Print("Nº Chassis: " & rollTbox.Text)
        Print("Modelo: " & nameTbox.Text)
        Print("Problema: " & gradeTbox.Text)
        Print("Ultima visita: " & SecTbox.Text)

        SetFont("Courier New", 8, FontStyle.Regular)
        Print(" ")
        Print("--------------------------------")

        'Footer
        SetFont("Courier New", 8, FontStyle.Bold)
        Print("Gracias por su visita!")
        Print("Recuerde que puede ver el")
        Print("estado su patin online en ")
        Print("nuestro sitio web")

        SetFont("Courier New", 8, FontStyle.Regular)
        Print(" ")
        Print(" ")
        Print(" ")

        ' Called last, after every line and font change has been added.
        DoPrint()
    End Sub

    Private Sub rollTbox_TextChanged(sender As Object, e As EventArgs) Handles rollTbox.TextChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Clears only the form; nothing stored in the database changes.
        nameTbox.Text = ""
        rollTbox.Text = ""
        SecTbox.Text = ""
        gradeTbox.Text = ""
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Rewritten on every tick, and Now is converted to text in the current culture's date
        ' format.
        LabelDatePC.Text = Now

    End Sub

End Class
