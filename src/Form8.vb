' Lets the user create, read, update and delete records in a Firebase realtime database. Each
' record is stored under Clientes/ followed by the code typed in rollTbox. The form also prints a
' receipt from the current text box contents. The FirebaseClient is built once when the form loads
' and is shared by the insert, select, update and delete buttons, each of which first refuses an
' empty code. The print button copies the boxes into a one-row table, then issues its lines
' between NewPrint and DoPrint using the font and alignment fields declared in the printing
' region.
Imports FireSharp.Config
Imports FireSharp.Response
Imports FireSharp.Interfaces
Public Class Form8
    Dim fcon As New FirebaseConfig With
 {
     .AuthSecret = "YOUR_FIREBASE_SECRET",
     .BasePath = "https://scooter-records.example/"
 }
    Dim client As IFirebaseClient

#Region "Receipt Printing"
    Dim StoreName As String = "Tienda Ejemplo"
    Dim StoreAddress As String = "Calle Ejemplo Nº1"

    ''' <summary>
    ''' Loaded once when the form is constructed, so the file must exist before Form8 is created;
    ''' every receipt reuses this same image.
    ''' </summary>
    Dim Img As Image = Image.FromFile("c:\intro.jpg")
    Dim TransNo2
    Dim TransNo As Integer
    ''' <summary>
    ''' Set again each time a receipt is printed, so it shows the moment of printing.
    ''' </summary>
    Dim TransDate As String = Format(Now, "yyyy-MM-dd HH:mm:ss")
    ''' <summary>
    ''' Rebuilt by each Data_Load call and holds exactly one row taken from the text boxes.
    ''' </summary>
    Dim dtItem As DataTable
    Dim arrWidth() As Int32
    Dim arrFormat() As StringFormat
    Dim alignment As New PrintingFormat
    Dim dblSubtotal As Double = 0
    Dim dblQty As Double = 0
    Dim dblPayment As Double = 50000

    Public Sub Data_Load()
        Dim drItem As DataRow
        dtItem = New DataTable

        ' All three columns are typed String, so quantity and price are copied exactly as typed,
        ' with no numeric check.
        With dtItem.Columns
            .Add("itemname", GetType(String))
            .Add("qty", GetType(String))
            .Add("price", GetType(String))
        End With
        drItem = dtItem.NewRow
        drItem("itemname") = nameTbox.Text
        drItem("qty") = rollTbox.Text
        drItem("price") = gradeTbox.Text
        dtItem.Rows.Add(drItem)
    End Sub
#End Region


    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles Me.Load
        nameTbox.Text = ""
        rollTbox.Text = ""
        gradeTbox.Text = ""
        SecTbox.Text = ""
        Try
            ' If construction throws, the message is shown and client stays Nothing.
            client = New FireSharp.FirebaseClient(fcon)
        Catch
            MessageBox.Show("Parece que hay problemas de conexion :(")
        End Try
    End Sub

    Private Sub InsertBtn_Click(sender As Object, e As EventArgs) Handles InsertBtn.Click
        ' An empty code would make the path plain Clientes/, which addresses the whole collection,
        ' so it is refused before any write.
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo Nº Chassis no puede estar vacio!!, Error: 0x6")
        Else
            Dim student As New Student With
            {
                .FullName = nameTbox.Text,
                .RollNo = rollTbox.Text,
                .Grade = gradeTbox.Text,
                .Section = SecTbox.Text
            }
            ' Set writes the whole object to this path, replacing any existing record stored under
            ' the same code.
            client.Set(Of Student)("Clientes/" & rollTbox.Text, student)
            MessageBox.Show("Guardado con exito.")
        End If
    End Sub

    Private Sub SelectBtn_Click(sender As Object, e As EventArgs) Handles SelectBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
        Else
            Dim response As FirebaseResponse = client.Get("Clientes/" & rollTbox.Text)
            Dim result As Student = response.ResultAs(Of Student)
            ' If nothing is stored under the code, the result is Nothing and the boxes are emptied.
            If result IsNot Nothing Then
                ' The code box keeps what the user typed; the stored RollNo is not read back.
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
            MessageBox.Show("Campo Nº Chassis no puede estar vacio!!, Error: 0x6")
        Else
            Dim student As New Student With
            {
                .FullName = nameTbox.Text,
                .RollNo = rollTbox.Text,
                .Grade = gradeTbox.Text,
                .Section = SecTbox.Text
            }
            ' Update merges the given fields into the node at this path instead of replacing the
            ' node.
            client.Update(Of Student)("Clientes/" & rollTbox.Text, student)
            MessageBox.Show("Actualizada correctamente.")
        End If

    End Sub

    Private Sub DeleteBtn_Click(sender As Object, e As EventArgs) Handles DeleteBtn.Click
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
            Exit Sub
        End If
        Dim msg As Integer
        ' DefaultButton2 makes No the default, so pressing Enter does not delete. The returned
        ' MsgBoxResult is compared with vbYes.
        msg = MsgBox("Text", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Esta seguro?")
        If msg = vbYes Then
            client.Delete("Clientes/" & rollTbox.Text)
            MessageBox.Show("Eliminado correctamente.")
        Else
            MessageBox.Show("nada")
        End If
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hides rather than closes this form, then shows the default Form2 instance.
        hide()
        Form2.Show()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Data_Load runs first, so dtItem reflects the boxes at the moment of printing.
        Data_Load()
        NewPrint()
        ' Every receipt line is issued after NewPrint and before the final DoPrint, in the order
        ' it should appear.
        Print(Img, 200, 100)
        SetFont("Courier New", 11, FontStyle.Bold)
        Print(StoreName)

        SetFont("Courier New", 8, FontStyle.Regular)
        Print(StoreAddress & ";", {280}, 0)
        Print(" ")
        Print("TIENDA*STOCK")
        TransDate = Format(Now, "yyyy-MM-dd HH:mm:ss")
        Print(TransDate)

        Print(" ")
        SetFont("Courier New", 8, FontStyle.Bold)
        arrWidth = {90, 40, 50, 70}
        arrFormat = {alignment.MidLeft, alignment.MidRight, alignment.MidRight, alignment.MidRight}

        SetFont("Courier New", 8, FontStyle.Regular)
        Print("--------------------------------")
        Print(" ")

        ' The totals are reset on every print, so values from an earlier receipt do not carry
        ' over.
        dblSubtotal = 0
        dblQty = 0
        arrWidth = {130, 120}
        arrFormat = {alignment.MidLeft, alignment.MidRight}
        SetFont("Courier New", 8, FontStyle.Bold)
        ' These lines show the current box contents, which need not match what is stored in the
        ' database.
        Print("Codigo: " + rollTbox.Text)
        Print("Modelo: " + nameTbox.Text)
        Print("Detalle: " + gradeTbox.Text)
        Print("Cantidad: " + SecTbox.Text)
        SetFont("Courier New", 8, FontStyle.Regular)


        Print(" ")
        Print("--------------------------------")
        SetFont("Courier New", 8, FontStyle.Bold)
        Print("FIN")
        SetFont("Courier New", 8, FontStyle.Regular)

        Print(" ")
        Print(" ")
        Print(" ")
        DoPrint()


    End Sub

    Private Sub rollTbox_TextChanged(sender As Object, e As EventArgs) Handles rollTbox.TextChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Only Yes clears the boxes, including the code box; No and Cancel leave every field
        ' unchanged.
        Dim Msg As Integer = MsgBox("Seguro? Se perdera todo...", MsgBoxStyle.YesNoCancel, "caption")
        Select Case Msg
            Case MsgBoxResult.Yes
                nameTbox.Text = ""
                rollTbox.Text = ""
                SecTbox.Text = ""
                gradeTbox.Text = ""
                Exit Select
            Case MsgBoxResult.Cancel
                Exit Select
            Case MsgBoxResult.No
                Exit Select
        End Select
    End Sub


End Class
