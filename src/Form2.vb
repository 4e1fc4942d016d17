Imports FireSharp.Config
Imports FireSharp.Interfaces
Imports FireSharp.Response
Imports System.Drawing.Drawing2D

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents EdicionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IngresarPatinToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents Label16 As Label

    Private intento As Integer = 3
    Private clave As Integer = 3
    Private fcon As New FirebaseConfig With
        {
            .AuthSecret = "YOUR_FIREBASE_AUTH_SECRET",
            .BasePath = "https://repairs-db.example/"
        }
    Private client As IFirebaseClient
    Private intropatinet2 As Object

    ''' <summary>
    ''' Clips the form to a rounded outline: 52-pixel arcs at the top corners and 50-pixel arcs at
    ''' the bottom. The region uses the size at call time and does not follow later resizes.
    ''' </summary>
    Private Sub roundCorners(obj As Form)
        'Remove default border
        obj.FormBorderStyle = FormBorderStyle.None

        'Create new path to draw stream
        Dim path As New GraphicsPath
        ' The path runs clockwise from the top-left arc. CloseFigure draws the left side from the
        ' end of the bottom-left arc back to the start.
        path.StartFigure()

        ' Top left Arc
        path.AddArc(New Rectangle(0, 0, 52, 52), 180, 90)

        ' Top side line
        path.AddLine(42, 0, obj.Width - 40, 0)

        ' Top right Arc
        path.AddArc(New Rectangle(obj.Width - 52, 0, 52, 52), -90, 90)

        'right side line
        path.AddLine(obj.Width, 40, obj.Width, obj.Height - 40)

        'bottom right arc
        path.AddArc(New Rectangle(obj.Width - 50, obj.Height - 50, 50, 50), 0, 90)

        'bottom side line
        path.AddLine(obj.Width - 40, obj.Height, 40, obj.Height)

        'bottom left arc
        path.AddArc(New Rectangle(0, obj.Height - 50, 50, 50), 90, 90)

        'left side line
        path.CloseFigure()

        'Modify the form border with our new path
        obj.Region = New Region(path)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PictureBox1.Image = My.Resources.intropatinet2

        'Rounded Corners
        roundCorners(Me)

        'Grab focus on the password so event keydown can be capture
        rollTbox.Focus()

        'Check or delete Update, if any in /updates/ folder
        Dim updatedFile As String = CurDir() + ("/updates/AlmeVan_Setup.exe")
        ' The path is built from the current directory, not the program folder, so the file is
        ' only found when the process starts there.
        Dim CheckerForUpdate As Boolean = My.Computer.FileSystem.FileExists(updatedFile)

        If CheckerForUpdate = True Then
            My.Computer.FileSystem.DeleteFile(updatedFile)
            MsgBox("Terminando actualizacion...")
        End If

        'Buttons visibles
        Button9.Visible = False
        Button10.Visible = False
        'passing current form bounds to new forms
        Dim rec As Rectangle = Me.Bounds
        Dim frm As New Form10
        AddHandler frm.Load, Sub() frm.Bounds = rec

        Button6.Enabled = False
        Button1.Show()

        'Limpiado etiquetas al iniciar formulario
        nameTlabel.Text = "Sin Codigo"

        Try
            'Cliente para comunicacion con la base de datos
            client = New FireSharp.FirebaseClient(fcon)


        Catch
            MessageBox.Show("Parece que hay problemas de conexion a internet!")
        End Try

        If CheckBox1.Checked = True Then ' Mostrar clave
        End If

    End Sub
    ''' <summary>
    ''' diameter is the full arc diameter, not the radius. Each corner arc sits in a
    ''' diameter-by-diameter box placed in that corner.
    ''' </summary>
    Private Function RoundedRectangle(ByVal rect As RectangleF, ByVal diameter As Single) As GraphicsPath
        'Calculate corners
        ' RectangleF is a value type, so moving this local box only changes the copy. The order
        ' matters. X moves right for the top-right arc, then Y moves down for the bottom-right
        ' arc, then X returns left with Y kept for the bottom-left arc.
        Dim arcRectangle As RectangleF = New RectangleF(rect.Location, New SizeF(diameter, diameter))
        Dim path As GraphicsPath = New GraphicsPath()
        'top left
        path.AddArc(arcRectangle, 180, 90)
        'top right
        arcRectangle.X = (rect.Right - diameter)
        path.AddArc(arcRectangle, 270, 90)
        'bottom right
        arcRectangle.Y = (rect.Bottom - diameter)
        path.AddArc(arcRectangle, 0, 90)
        'bottom left
        arcRectangle.X = rect.Left
        path.AddArc(arcRectangle, 90, 90)
        path.CloseFigure()
        Return path
    End Function
    Private Sub Form_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        Dim padding As Integer = 1
        Dim radius As Integer = 24
        ' The 1-pixel inset keeps the 2-pixel pen inside the form. For a 400x300 form the path box
        ' is 1,1 at 398x298.
        Dim rect As Rectangle = New Rectangle(padding, padding, (Me.Width - (padding * 2)), (Me.Height - (padding * 2)))
        ' A radius of 24 becomes a diameter of 48, because RoundedRectangle expects a diameter.
        Dim path As GraphicsPath = RoundedRectangle(rect, radius * 2)
        Using pen As Pen = New Pen(Color.Black, 2)
            e.Graphics.DrawPath(pen, path)
        End Using
        path.Dispose()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty code still uses up an attempt, but the lockout check below is skipped.
        If rollTbox.Text = "" Then
            MessageBox.Show("Campo codigo no puede estar vacio!!, Error: 0x1")
            intento -= 1
            Label7.Text = intento
        Else
            ' Cuando sobrepasamos los intentos permitidos
            If intento = 0 Then
                MessageBox.Show("Demasiados intentos!!!, Error: 0x2")
                intento -= 1
                Label7.Text = intento
                Me.Close()

            Else
                ' Deshabilitamos el boton 
                Button1.Enabled = False

                Try
                    ' Obtenemos la clave escrita 
                    Dim response As FirebaseResponse = client.Get("Claves/" + rollTbox.Text)

                    ' Cargamos el objeto obtenido de la respuesta
                    ' A missing node comes back as JSON null, which deserializes to Nothing. The
                    ' check below relies on that.
                    Dim fobj As Student = response.ResultAs(Of Student)()

                    ' Comprobamos si existe la clave para validarlo 
                    If fobj IsNot Nothing Then
                        ' Y mostramos los datos obtenidos
                        nameTlabel.Text = fobj.FullName
                        horaTlabel.Text = fobj.Ultima
                        Label12.Text = fobj.Sucursu
                        Label14.Text = fobj.Pais
                        Label16.Text = fobj.Localidad

                        ' The photo loads synchronously. If the URL fails, control jumps to the
                        ' Catch with the labels already filled in.
                        PictureBox1.Load(fobj.UrlTall)
                        Button1.Enabled = False
                        'Habilitamos el boton cerrar
                        Button11.Enabled = True

                        Button6.Enabled = True
                        Button8.Enabled = True
                        Button2.Enabled = True
                        Button3.Enabled = True
                        Button4.Enabled = True
                        Button7.Enabled = True
                        PictureBox1.Show()

                        ' Si no hay datos en el array (se devuelve un nulo)
                    Else
                        'Cuando pasamos los intentos permitidos restamos uno con control por el clave
                        If clave <= 1 Or intento <= 1 Then
                            MessageBox.Show("Demasiados intentos! Se grabara la incidencia, Error: 0x3")
                            nameTlabel.Text = "Demasiados intentos! Se grabara la incidencia, Error: 0x3"
                            intento -= 1
                            clave -= 1
                            ' Label14 and Label12 show country and branch on success, but here
                            ' they are reused to show the counters.
                            Label14.Text = intento
                            Label12.Text = clave
                        Else
                            MessageBox.Show("Clave invalida, Error: 0x4")
                            nameTlabel.Text = "Clave invalida, Error: 0x4"
                            intento -= 1
                            clave -= 1
                            Label14.Text = "Numero de intentos: " & intento
                            Label12.Text = "Numero de intentos: " & clave
                            Button1.Enabled = True
                        End If
                    End If
                Catch
                    MessageBox.Show("Parece que hay problemas de conexion a internet!")
                    Button1.Enabled = True
                End Try
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hide keeps this form and its state alive while the other window is shown.
        Me.Hide()

        FrmDecompress.Show()
    End Sub

    Private Sub LabelDatePC_Click(sender As Object, e As EventArgs) Handles LabelDatePC.Click

    End Sub

    Private Sub TimerDate_Tick(sender As Object, e As EventArgs) Handles TimerDate.Tick
        ' Now is turned into text with the current culture's date and time format.
        LabelDatePC.Text = Now()
    End Sub

    Private Sub nameTlabel_Click(sender As Object, e As EventArgs) Handles nameTlabel.Click

    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Borramos los campos del form5 antes de ingresar
        Form5.nameTbox.Text = ""
        Form5.rollTbox.Text = ""
        Form5.gradeTbox.Text = ""
        Form5.SecTbox.Text = ""

        'passing current form bounds to new forms
        Dim rec As Rectangle = Me.Bounds
        Dim frm As New Form5
        ' Rec is captured now and applied in Load, so the new form opens over this form's position
        ' and size.
        AddHandler frm.Load, Sub() frm.Bounds = rec

        frm.Show()
        Me.Hide()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Borramos los campos del form6 antes de ingresar
        Form6.nameTbox.Text = ""
        Form6.rollTbox.Text = ""
        Form6.gradeTbox.Text = ""
        Form6.SecTbox.Text = ""

        'passing current form bounds to new forms
        Dim rec As Rectangle = Me.Bounds
        Dim frm As New Form6
        AddHandler frm.Load, Sub() frm.Bounds = rec

        frm.Show()
        Me.Hide()
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Application.Exit()
        Form10.Close()
        ' Cerramos el formulario
        Me.Close()

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' The attempt counters are not reset, so earlier failures still count after this reset.
        rollTbox.Text = ""
        Button6.Enabled = False
        Button1.Show()
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button7.Enabled = False
        PictureBox1.Hide()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        ' Borramos los campos del form8 antes de ingresar
        Form8.nameTbox.Text = ""
        Form8.rollTbox.Text = ""
        Form8.gradeTbox.Text = ""
        Form8.SecTbox.Text = ""

        'passing current form bounds to new forms
        Dim rec As Rectangle = Me.Bounds
        Dim frm As New Form8
        AddHandler frm.Load, Sub() frm.Bounds = rec

        frm.Show()
        Me.Hide()
    End Sub

    Private Sub rollTbox_TextChanged(sender As Object, e As EventArgs) Handles rollTbox.TextChanged

    End Sub

End Class
